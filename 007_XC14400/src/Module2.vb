' Defines XACTION, a record type built on SolomonDataObject, and two module-level instances of it.
' Each of its twenty-one properties stores and fetches its value through SetPropertyValue and
' GetPropertyValue under a name string spelled the same as the property. On read, the value is
' converted with CStr, CInt or CDbl. Each property carries a DataBinding attribute. The attribute
' gives a PropertyIndex, and for strings a StringSize width. The indices run from 0 to 20 in
' declaration order. Nothing here fills the instances, so their contents depend entirely on the
' code that loads and sets them.
Imports Solomon.Kernel

Module Module2

    ''' <summary>
    ''' VB's As New on a two-name declaration creates a separate XACTION for each name, so bxaction
    ''' and nxaction never share property values.
    ''' </summary>
    Public bxaction, nxaction As New XACTION

    ''' <summary>
    ''' Every getter passes the stored value through a VB conversion function, so a stored value
    ''' that cannot be converted to the property's declared type raises an exception when the
    ''' property is read.
    ''' </summary>
    Public Class XACTION
        Inherits SolomonDataObject

        ''' <summary>
        ''' The key string given to GetPropertyValue and SetPropertyValue matches the property name
        ''' in every accessor of this class. Renaming a property without changing both of its
        ''' strings would leave it addressing the old name. At 60 characters, actiondesc is the
        ''' widest field in this record.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=60)> Public Property actiondesc() As String
            Get
                Return CStr(GetPropertyValue("actiondesc"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actiondesc", Value)
            End Set
        End Property

        ''' <summary>
        ''' actionid is 10 characters wide, the same width as crtd_user and lupd_user.
        ''' </summary>
        <DataBinding(PropertyIndex:=1, StringSize:=10)> Public Property actionid() As String
            Get
                Return CStr(GetPropertyValue("actionid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actionid", Value)
            End Set
        End Property

        ''' <summary>
        ''' actionstatus is bound as a single character (StringSize 1), and actiontype below as two,
        ''' so values set into them should keep to those widths.
        ''' </summary>
        <DataBinding(PropertyIndex:=2, StringSize:=1)> Public Property actionstatus() As String
            Get
                Return CStr(GetPropertyValue("actionstatus"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actionstatus", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=2)> Public Property actiontype() As String
            Get
                Return CStr(GetPropertyValue("actiontype"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actiontype", Value)
            End Set
        End Property

        ''' <summary>
        ''' The creation and last-update stamps are typed Integer rather than Date, so they are read
        ''' with CInt and any date handling is left to the caller.
        ''' </summary>
        <DataBinding(PropertyIndex:=4)> Public Property crtd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("crtd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("crtd_datetime", Value)
            End Set
        End Property

        ''' <summary>
        ''' The program and user stamps are 8 and 10 characters wide; the same three-field pattern
        ''' repeats for the last-update stamp at indices 8 to 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=5, StringSize:=8)> Public Property crtd_prog() As String
            Get
                Return CStr(GetPropertyValue("crtd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=10)> Public Property crtd_user() As String
            Get
                Return CStr(GetPropertyValue("crtd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' nextcotactnumdays is the only Integer field outside the stamps and the user fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=7)> Public Property nextcotactnumdays() As Integer
            Get
                Return CInt(GetPropertyValue("nextcotactnumdays"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("nextcotactnumdays", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8)> Public Property lupd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("lupd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("lupd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9, StringSize:=8)> Public Property lupd_prog() As String
            Get
                Return CStr(GetPropertyValue("lupd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=10)> Public Property lupd_user() As String
            Get
                Return CStr(GetPropertyValue("lupd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' The user fields sit in text sort order of their names, which is why user10 takes index
        ''' 12, between user1 at 11 and user2 at 13. The index follows that order, not the numeral
        ''' in the name.
        ''' </summary>
        <DataBinding(PropertyIndex:=11, StringSize:=30)> Public Property user1() As String
            Get
                Return CStr(GetPropertyValue("user1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12)> Public Property user10() As Integer
            Get
                Return CInt(GetPropertyValue("user10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user10", Value)
            End Set
        End Property

        ''' <summary>
        ''' user1 to user4 share a width of 30 characters, while user7 and user8 are 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=13, StringSize:=30)> Public Property user2() As String
            Get
                Return CStr(GetPropertyValue("user2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14, StringSize:=30)> Public Property user3() As String
            Get
                Return CStr(GetPropertyValue("user3"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=15, StringSize:=30)> Public Property user4() As String
            Get
                Return CStr(GetPropertyValue("user4"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user4", Value)
            End Set
        End Property

        ''' <summary>
        ''' user5 and user6 are the only Double properties in XACTION and are read back through
        ''' CDbl.
        ''' </summary>
        <DataBinding(PropertyIndex:=16)> Public Property user5() As Double
            Get
                Return CDbl(GetPropertyValue("user5"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=17)> Public Property user6() As Double
            Get
                Return CDbl(GetPropertyValue("user6"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=10)> Public Property user7() As String
            Get
                Return CStr(GetPropertyValue("user7"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=19, StringSize:=10)> Public Property user8() As String
            Get
                Return CStr(GetPropertyValue("user8"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user8", Value)
            End Set
        End Property

        ''' <summary>
        ''' user9 holds the last index, 20; a property declared after it would take index 21 to keep
        ''' the sequence unbroken.
        ''' </summary>
        <DataBinding(PropertyIndex:=20)> Public Property user9() As Integer
            Get
                Return CInt(GetPropertyValue("user9"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user9", Value)
            End Set
        End Property


    End Class

End Module
