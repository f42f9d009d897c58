Option Explicit On
Option Strict On

''' <summary>
''' Holds the data-object definition for address rows and two shared instances of it, so any code
''' that uses bAddress or nAddress works with the same objects declared here.
''' </summary>
Module sdoADDRESS

    ''' <summary>
    ''' Both instances are created once with the module and live for the whole run. Because they are
    ''' Public and shared, a fetch or assignment into one is seen by all code that reads it later.
    ''' Callers should not assume its fields still hold what they last wrote.
    ''' </summary>
    Public bAddress As Address = New Address, nAddress As Address = New Address


    ''' <summary>
    ''' No property keeps a backing field of its own. The getter asks the SolomonDataObject base for
    ''' the value stored under the property's name as text, and the setter hands the value back
    ''' under the same text, so that string and the property name must stay alike in both accessors.
    ''' DataBinding gives each property a PropertyIndex, here running 0 through 42 with no gap or
    ''' repeat, and gives string properties a StringSize; keep indexes unique when adding fields.
    ''' </summary>
    Public Class Address
        Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' StringSize gives this field a width of 60 characters, the same as Addr2 and Name and the
        ''' largest in the class. CStr converts whatever the base class returns into the declared
        ''' String type.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=60)>
        Public Property Addr1() As String
            Get
                Return CStr(GetPropertyValue("Addr1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Addr1", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=60)>
        Public Property Addr2() As String
            Get
                Return CStr(GetPropertyValue("Addr2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Addr2", Value)
            End Set
        End Property
        ''' <summary>
        ''' AddrId is declared 10 characters wide at index 2. Like every getter here, it reads by
        ''' the literal name, so a typo in the string would address a different slot than the
        ''' property suggests.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=10)>
        Public Property AddrId() As String
            Get
                Return CStr(GetPropertyValue("AddrId"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AddrId", Value)
            End Set
        End Property
        ''' <summary>
        ''' Attn, City, Fax, Phone and Salut all share a width of 30, so a value that fits one of
        ''' these contact fields fits the others.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=30)>
        Public Property Attn() As String
            Get
                Return CStr(GetPropertyValue("Attn"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Attn", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=30)>
        Public Property City() As String
            Get
                Return CStr(GetPropertyValue("City"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("City", Value)
            End Set
        End Property
        ''' <summary>
        ''' Country is only 3 characters wide, the same as State, so longer country names need a
        ''' short code in this field.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=5, StringSize:=3)>
        Public Property Country() As String
            Get
                Return CStr(GetPropertyValue("Country"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Country", Value)
            End Set
        End Property
        ''' <summary>
        ''' Numeric properties carry no StringSize. This Integer and LUpd_DateTime read back through
        ''' CInt, which raises an overflow if the stored value falls outside Integer range.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=6)>
        Public Property Crtd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("Crtd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("Crtd_DateTime", Value)
            End Set
        End Property
        ''' <summary>
        ''' Crtd_Prog (8) and Crtd_User (10) have the same widths as LUpd_Prog and LUpd_User below,
        ''' so the created and last-updated pairs can hold the same program and user values.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=8)>
        Public Property Crtd_Prog() As String
            Get
                Return CStr(GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_Prog", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=10)>
        Public Property Crtd_User() As String
            Get
                Return CStr(GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_User", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=30)>
        Public Property Fax() As String
            Get
                Return CStr(GetPropertyValue("Fax"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Fax", Value)
            End Set
        End Property
        ''' <summary>
        ''' LUpd_DateTime has the same Integer layout as Crtd_DateTime, at index 10 rather than 6.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=10)>
        Public Property LUpd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("LUpd_DateTime", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=11, StringSize:=8)>
        Public Property LUpd_Prog() As String
            Get
                Return CStr(GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_Prog", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=12, StringSize:=10)>
        Public Property LUpd_User() As String
            Get
                Return CStr(GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_User", Value)
            End Set
        End Property
        ''' <summary>
        ''' Name sits at index 13 with width 60. It is an ordinary property of this class, read and
        ''' written by the text key "Name" like the others.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=13, StringSize:=60)>
        Public Property Name() As String
            Get
                Return CStr(GetPropertyValue("Name"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Name", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=30)>
        Public Property Phone() As String
            Get
                Return CStr(GetPropertyValue("Phone"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Phone", Value)
            End Set
        End Property
        ''' <summary>
        ''' S4Future01 to S4Future12 follow a fixed pattern of types at indexes 15 to 26: two
        ''' Strings of 30, four Doubles, four Integers, then two Strings of 10.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=30)>
        Public Property S4Future01() As String
            Get
                Return CStr(GetPropertyValue("S4Future01"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future01", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=16, StringSize:=30)>
        Public Property S4Future02() As String
            Get
                Return CStr(GetPropertyValue("S4Future02"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future02", Value)
            End Set
        End Property
        ''' <summary>
        ''' The Double fields, here and in User3 and User4, have no width and read back through
        ''' CDbl.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=17)>
        Public Property S4Future03() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future03"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future03", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=18)>
        Public Property S4Future04() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future04"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future04", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=19)>
        Public Property S4Future05() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future05"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future05", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=20)>
        Public Property S4Future06() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future06"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future06", Value)
            End Set
        End Property
        ''' <summary>
        ''' The four Integer fields from S4Future07 to S4Future10 take indexes 21 to 24 and convert
        ''' with CInt, with the same overflow rule as the date-time fields.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=21)>
        Public Property S4Future07() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future07"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future07", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=22)>
        Public Property S4Future08() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future08"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future08", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=23)>
        Public Property S4Future09() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future09"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future09", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=24)>
        Public Property S4Future10() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future10", Value)
            End Set
        End Property
        ''' <summary>
        ''' S4Future11 and S4Future12 drop to width 10, unlike the 30-character S4Future01 and
        ''' S4Future02.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=25, StringSize:=10)>
        Public Property S4Future11() As String
            Get
                Return CStr(GetPropertyValue("S4Future11"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future11", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=26, StringSize:=10)>
        Public Property S4Future12() As String
            Get
                Return CStr(GetPropertyValue("S4Future12"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future12", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=27, StringSize:=30)>
        Public Property Salut() As String
            Get
                Return CStr(GetPropertyValue("Salut"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Salut", Value)
            End Set
        End Property
        ''' <summary>
        ''' State is 3 characters wide, matching Country.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=28, StringSize:=3)>
        Public Property State() As String
            Get
                Return CStr(GetPropertyValue("State"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("State", Value)
            End Set
        End Property
        ''' <summary>
        ''' Because it is the Default property, TaxId is the one indexed property of the class, so
        ''' bAddress(2) reads the same slot as bAddress.TaxId(2). DataArray declares dimension 0
        ''' with upper bound 3. index0 is passed to the base class without any range check here, and
        ''' the whole array takes the single index 29.
        ''' </summary>
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)>
        <Solomon.Kernel.DataBinding(PropertyIndex:=29, StringSize:=10)>
        Default Public Property TaxId(ByVal index0 As Short) As String
            Get
                Return CStr(GetPropertyValue("TaxId", index0))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TaxId", Value, index0)
            End Set
        End Property
        ''' <summary>
        ''' TaxLocId and TaxRegNbr are both 15 characters wide, wider than the 10-character TaxId
        ''' entries.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=30, StringSize:=15)>
        Public Property TaxLocId() As String
            Get
                Return CStr(GetPropertyValue("TaxLocId"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TaxLocId", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=31, StringSize:=15)>
        Public Property TaxRegNbr() As String
            Get
                Return CStr(GetPropertyValue("TaxRegNbr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TaxRegNbr", Value)
            End Set
        End Property
        ''' <summary>
        ''' User1 to User10 take indexes 32 to 41 and mix types in pairs: Strings of 30, Doubles,
        ''' Strings of 10 and Integers. They end with User9 at 45 and User10 at 30.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=32, StringSize:=30)>
        Public Property User1() As String
            Get
                Return CStr(GetPropertyValue("User1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User1", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=33, StringSize:=30)>
        Public Property User2() As String
            Get
                Return CStr(GetPropertyValue("User2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User2", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=34)>
        Public Property User3() As Double
            Get
                Return CDbl(GetPropertyValue("User3"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User3", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=35)>
        Public Property User4() As Double
            Get
                Return CDbl(GetPropertyValue("User4"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User4", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=36, StringSize:=10)>
        Public Property User5() As String
            Get
                Return CStr(GetPropertyValue("User5"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User5", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=37, StringSize:=10)>
        Public Property User6() As String
            Get
                Return CStr(GetPropertyValue("User6"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User6", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=38)>
        Public Property User7() As Integer
            Get
                Return CInt(GetPropertyValue("User7"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User7", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=39)>
        Public Property User8() As Integer
            Get
                Return CInt(GetPropertyValue("User8"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User8", Value)
            End Set
        End Property
        ''' <summary>
        ''' User9 is the only field in the class with a width of 45.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=40, StringSize:=45)>
        Public Property User9() As String
            Get
                Return CStr(GetPropertyValue("User9"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User9", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=41, StringSize:=30)>
        Public Property User10() As String
            Get
                Return CStr(GetPropertyValue("User10"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User10", Value)
            End Set
        End Property
        ''' <summary>
        ''' Zip is the last binding, at index 42, with a width of 10, the same as AddrId.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=42, StringSize:=10)>
        Public Property Zip() As String
            Get
                Return CStr(GetPropertyValue("Zip"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Zip", Value)
            End Set
        End Property
    End Class

End Module
