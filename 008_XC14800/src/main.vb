' Defines two record classes built on SolomonDataObject, one holding a ListID with a ListName and
' one pairing a CustID with a ListID, plus module-level instances of each. Every property reads
' and writes its value through the base class using a literal key string, and its DataBinding
' attribute gives a fixed index and, for strings, a declared size. Getters convert the stored
' object back to the property type with CInt, CStr, CShort or CDbl, so a stored value that cannot
' convert throws on read. Both classes declare the audit fields, User1 to User9 and UserID at the
' same indices, types and sizes.
Imports Solomon.Kernel

Module sdoXUSERLISTS
    ''' <summary>
    ''' These are separate objects, created once per application run; any code that names them
    ''' shares the same instances, so values set in one place stay until something overwrites them.
    ''' </summary>
    Public bxuserlists As New xuserlists
    Public nxuserlists As New xuserlists
    ''' <summary>
    ''' Eighteen properties with indices 0 through 17 in declaration order, with no gaps or repeats.
    ''' ListID sits at index 3 and ListName at index 4.
    ''' </summary>
    Public Class xuserlists
        Inherits SolomonDataObject
        ''' <summary>
        ''' The key text spells Datetime with a lowercase t, while LUpd_DateTime uses an uppercase
        ''' T. Getter and setter must pass the identical key, so a rename has to change both strings
        ''' together.
        ''' </summary>
        <DataBinding(PropertyIndex:=0)> Public Property Crtd_Datetime() As Integer
            Get
                ' CInt turns a stored Nothing into 0 and rounds a fractional Double to even, so
                ' 2.5 reads back as 2. Non-numeric text throws InvalidCastException.
                Return CInt(GetPropertyValue("Crtd_Datetime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Crtd_Datetime", value)
            End Set
        End Property
        ''' <summary>
        ''' StringSize gives the declared width for the bound string, here 8, matching LUpd_Prog.
        ''' </summary>
        <DataBinding(PropertyIndex:=1, StringSize:=8)> Public Property Crtd_Prog() As String
            Get
                ' CStr returns Nothing when the stored value is Nothing, so callers comparing or
                ' trimming the result must allow for it.
                Return CStr(GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_Prog", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=2, StringSize:=10)> Public Property Crtd_User() As String
            Get
                Return CStr(GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_User", value)
            End Set
        End Property
        ''' <summary>
        ''' Declared 15 wide, the same as ListID in xuserlistdet, so a value copied between the two
        ''' classes keeps its declared width.
        ''' </summary>
        <DataBinding(PropertyIndex:=3, StringSize:=15)> Public Property ListID() As String
            Get
                Return CStr(GetPropertyValue("ListID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ListID", value)
            End Set
        End Property
        ''' <summary>
        ''' ListName is the widest named field here at 30, matching User4 and User5.
        ''' </summary>
        <DataBinding(PropertyIndex:=4, StringSize:=30)> Public Property ListName() As String
            Get
                Return CStr(GetPropertyValue("ListName"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ListName", value)
            End Set
        End Property
        ''' <summary>
        ''' Same Integer conversion as Crtd_Datetime, and the key's capitalisation differs from that
        ''' field's, so both spellings must be kept as they are.
        ''' </summary>
        <DataBinding(PropertyIndex:=5)> Public Property LUpd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LUpd_DateTime", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=6, StringSize:=8)> Public Property LUpd_Prog() As String
            Get
                Return CStr(GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_Prog", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=7, StringSize:=10)> Public Property LUpd_User() As String
            Get
                Return CStr(GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_User", value)
            End Set
        End Property
        ''' <summary>
        ''' User1 to User9 alternate among Integer, String, Short and Double. Each getter casts to
        ''' its own declared type, so assigning a different type through the setter can fail later
        ''' on read.
        ''' </summary>
        <DataBinding(PropertyIndex:=8)> Public Property User1() As Integer
            Get
                Return CInt(GetPropertyValue("User1"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User1", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=9, StringSize:=10)> Public Property User2() As String
            Get
                Return CStr(GetPropertyValue("User2"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User2", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=10)> Public Property User3() As Integer
            Get
                Return CInt(GetPropertyValue("User3"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User3", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=11, StringSize:=30)> Public Property User4() As String
            Get
                Return CStr(GetPropertyValue("User4"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User4", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=12, StringSize:=30)> Public Property User5() As String
            Get
                Return CStr(GetPropertyValue("User5"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User5", value)
            End Set
        End Property
        ''' <summary>
        ''' CShort throws OverflowException when the stored number falls outside -32768 to 32767; a
        ''' stored 40000, for example, fails on read rather than on write.
        ''' </summary>
        <DataBinding(PropertyIndex:=13)> Public Property User6() As Short
            Get
                Return CShort(GetPropertyValue("User6"))
            End Get
            Set(ByVal value As Short)
                SetPropertyValue("User6", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=14)> Public Property User7() As Integer
            Get
                Return CInt(GetPropertyValue("User7"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User7", value)
            End Set
        End Property
        ''' <summary>
        ''' CDbl turns a stored Nothing into 0.0. User8 and User9 are the only Double fields in
        ''' either class.
        ''' </summary>
        <DataBinding(PropertyIndex:=15)> Public Property User8() As Double
            Get
                Return CDbl(GetPropertyValue("User8"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User8", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=16)> Public Property User9() As Double
            Get
                Return CDbl(GetPropertyValue("User9"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User9", value)
            End Set
        End Property
        ''' <summary>
        ''' Index 17 is the last, and 47 is the largest StringSize declared in either class.
        ''' </summary>
        <DataBinding(PropertyIndex:=17, StringSize:=47)> Public Property UserID() As String
            Get
                Return CStr(GetPropertyValue("UserID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserID", value)
            End Set
        End Property
    End Class
End Module
''' <summary>
''' Same pattern as sdoXUSERLISTS but with three instances of the detail class. Each instance keeps
''' its own values, so a record loaded into one does not show in the others.
''' </summary>
Module sdoXUSERLISTDET
    Public bxuserlistdet As New xuserlistdet
    ''' <summary>
    ''' A third distinct instance. Copying data into it means setting its properties one by one,
    ''' because assigning the variable would make two names share one object.
    ''' </summary>
    Public bxuserlistdet2 As New xuserlistdet
    Public nxuserlistdet As New xuserlistdet
    ''' <summary>
    ''' Eighteen properties with indices 0 through 17. CustID takes index 3 and ListID moves to
    ''' index 4, so index-based code cannot treat index 3 or 4 as the same field in both classes.
    ''' </summary>
    Public Class xuserlistdet
        Inherits SolomonDataObject
        <DataBinding(PropertyIndex:=0)> Public Property Crtd_Datetime() As Integer
            Get
                Return CInt(GetPropertyValue("Crtd_Datetime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Crtd_Datetime", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=1, StringSize:=8)> Public Property Crtd_Prog() As String
            Get
                Return CStr(GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_Prog", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=2, StringSize:=10)> Public Property Crtd_User() As String
            Get
                Return CStr(GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_User", value)
            End Set
        End Property
        ''' <summary>
        ''' CustID is 15 wide, the same as ListID, and appears only in this class.
        ''' </summary>
        <DataBinding(PropertyIndex:=3, StringSize:=15)> Public Property CustID() As String
            Get
                Return CStr(GetPropertyValue("CustID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CustID", value)
            End Set
        End Property
        ''' <summary>
        ''' The key and size match ListID in xuserlists, but the index is 4 here rather than 3.
        ''' </summary>
        <DataBinding(PropertyIndex:=4, StringSize:=15)> Public Property ListID() As String
            Get
                Return CStr(GetPropertyValue("ListID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ListID", value)
            End Set
        End Property
        ''' <summary>
        ''' Same Integer conversion and key capitalisation as LUpd_DateTime in xuserlists, so both
        ''' classes must be changed together.
        ''' </summary>
        <DataBinding(PropertyIndex:=5)> Public Property LUpd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LUpd_DateTime", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=6, StringSize:=8)> Public Property LUpd_Prog() As String
            Get
                Return CStr(GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_Prog", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=7, StringSize:=10)> Public Property LUpd_User() As String
            Get
                Return CStr(GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_User", value)
            End Set
        End Property
        ''' <summary>
        ''' User1 to User9 repeat the types, sizes and indices of xuserlists, so code that copies
        ''' these fields between the two classes relies on that match.
        ''' </summary>
        <DataBinding(PropertyIndex:=8)> Public Property User1() As Integer
            Get
                Return CInt(GetPropertyValue("User1"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User1", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=9, StringSize:=10)> Public Property User2() As String
            Get
                Return CStr(GetPropertyValue("User2"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User2", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=10)> Public Property User3() As Integer
            Get
                Return CInt(GetPropertyValue("User3"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User3", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=11, StringSize:=30)> Public Property User4() As String
            Get
                Return CStr(GetPropertyValue("User4"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User4", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=12, StringSize:=30)> Public Property User5() As String
            Get
                Return CStr(GetPropertyValue("User5"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User5", value)
            End Set
        End Property
        ''' <summary>
        ''' The same Short range limit applies here: values beyond 32767 or below -32768 throw when
        ''' the getter runs.
        ''' </summary>
        <DataBinding(PropertyIndex:=13)> Public Property User6() As Short
            Get
                Return CShort(GetPropertyValue("User6"))
            End Get
            Set(ByVal value As Short)
                SetPropertyValue("User6", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=14)> Public Property User7() As Integer
            Get
                Return CInt(GetPropertyValue("User7"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User7", value)
            End Set
        End Property
        ''' <summary>
        ''' CDbl accepts numeric text such as "1.5" using the current culture's decimal separator,
        ''' so the same text can convert differently under another culture.
        ''' </summary>
        <DataBinding(PropertyIndex:=15)> Public Property User8() As Double
            Get
                Return CDbl(GetPropertyValue("User8"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User8", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=16)> Public Property User9() As Double
            Get
                Return CDbl(GetPropertyValue("User9"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User9", value)
            End Set
        End Property
        ''' <summary>
        ''' UserID closes the layout at index 17 with size 47, exactly as in xuserlists.
        ''' </summary>
        <DataBinding(PropertyIndex:=17, StringSize:=47)> Public Property UserID() As String
            Get
                Return CStr(GetPropertyValue("UserID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserID", value)
            End Set
        End Property
    End Class
End Module
