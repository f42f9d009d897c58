' Defines SOAddress, a SolomonDataObject record of 63 fields, and two module-level instances of
' it, bSOAddress and nSOAddress. Every accessor works through the base class. The getter fetches
' the value held under a string key equal to the property name and converts it with CStr, CInt or
' CDbl, and the setter stores the value under that key. DataBindingAttribute numbers the fields 0
' to 62 in case-insensitive alphabetical order of name and gives every string field a width. TaxId
' is the only indexed property, holding four values picked by an index from 0 to 3.
Option Strict Off
Option Explicit On

Imports System
Imports Solomon.Kernel

''' <summary>
''' Friend keeps the class and both instances inside this assembly, and code there can name them
''' without the module prefix.
''' </summary>
Friend Module sdosoaddress

    ''' <summary>
    ''' Created once with the module; every reference to bSOAddress anywhere in the assembly reaches
    ''' this same object.
    ''' </summary>
    Public bSOAddress As New SOAddress
    ''' <summary>
    ''' A separate SOAddress whose field values are independent of bSOAddress, because New builds a
    ''' distinct object.
    ''' </summary>
    Public nSOAddress As New SOAddress

    ''' <summary>
    ''' Holds no fields of its own. All 63 values live in the SolomonDataObject base and are read
    ''' and written by name.
    ''' </summary>
    Public Class SOAddress
        Inherits SolomonDataObject


        '/// <summary>
        '/// Address Line 1
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=0, StringSize:=60)> _
        Public Property Addr1() As String
            Get
                ' Addr1 and Addr2 are each 60 characters wide, the same as Name. The key string
                ' here must equal the one in the setter for a stored value to round-trip.
                Return CStr(Me.GetPropertyValue("Addr1"))
            End Get
            Set(ByVal Value As String)
                ' Value goes to the base class unchanged; this setter checks no length, and the
                ' width of 60 is declared only on the attribute.
                Me.SetPropertyValue("Addr1", Value)
            End Set
        End Property


        '/// <summary>
        '/// Address Line 2
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=1, StringSize:=60)> _
        Public Property Addr2() As String
            Get
                Return CStr(Me.GetPropertyValue("Addr2"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Addr2", Value)
            End Set
        End Property


        '/// <summary>
        '/// Attention
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=2, StringSize:=30)> _
        Public Property Attn() As String
            Get
                ' Attn and City are 30-character strings. CStr turns whatever object the base
                ' class returns into a String.
                Return CStr(Me.GetPropertyValue("Attn"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Attn", Value)
            End Set
        End Property


        '/// <summary>
        '/// City
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=3, StringSize:=30)> _
        Public Property City() As String
            Get
                Return CStr(Me.GetPropertyValue("City"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("City", Value)
            End Set
        End Property


        '/// <summary>
        '/// COGS Account
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=4, StringSize:=10)> _
        Public Property COGSAcct() As String
            Get
                ' COGSAcct is 10 wide while its paired COGSSub is 31. The same 10 and 31 widths
                ' repeat for the Disc, Frt, Misc and Sls account pairs.
                Return CStr(Me.GetPropertyValue("COGSAcct"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("COGSAcct", Value)
            End Set
        End Property


        '/// <summary>
        '/// COGS SubAccount
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=5, StringSize:=31)> _
        Public Property COGSSub() As String
            Get
                ' COGSSub at index 5 follows COGSAcct because, ignoring case, "cogsacct" sorts
                ' before "cogssub".
                Return CStr(Me.GetPropertyValue("COGSSub"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("COGSSub", Value)
            End Set
        End Property


        '/// <summary>
        '/// Country
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=6, StringSize:=3)> _
        Public Property Country() As String
            Get
                ' Country and State are both 3 characters wide. Country sits at index 6, after
                ' COGSSub, since "cogssub" sorts before "country" when case is ignored.
                Return CStr(Me.GetPropertyValue("Country"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Country", Value)
            End Set
        End Property


        '/// <summary>
        '/// Create Date/Time
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=7)> _
        Public Property Crtd_DateTime() As Integer
            Get
                ' Crtd_DateTime is an Integer and carries no StringSize. CInt raises
                ' OverflowException if the stored value lies outside the Integer range.
                Return CInt(Me.GetPropertyValue("Crtd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                ' Under Option Strict Off a caller can assign a Double here. It is narrowed by
                ' rounding to even before the setter runs, so 7.5 becomes 8 and 6.5 becomes 6.
                Me.SetPropertyValue("Crtd_DateTime", Value)
            End Set
        End Property


        '/// <summary>
        '/// Created in Program
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=8, StringSize:=8)> _
        Public Property Crtd_Prog() As String
            Get
                ' Crtd_Prog and LUpd_Prog share a width of 8, and Crtd_User and LUpd_User share a
                ' width of 10.
                Return CStr(Me.GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Crtd_Prog", Value)
            End Set
        End Property


        '/// <summary>
        '/// Created by User
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=9, StringSize:=10)> _
        Public Property Crtd_User() As String
            Get
                Return CStr(Me.GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Crtd_User", Value)
            End Set
        End Property


        '/// <summary>
        '/// Customer ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=10, StringSize:=15)> _
        Public Property CustId() As String
            Get
                ' CustId is declared 15 characters wide, wider than ShipToId at 10.
                Return CStr(Me.GetPropertyValue("CustId"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("CustId", Value)
            End Set
        End Property


        '/// <summary>
        '/// Description
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=11, StringSize:=30)> _
        Public Property Descr() As String
            Get
                ' Descr is a 30-character string held under the key "Descr".
                Return CStr(Me.GetPropertyValue("Descr"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Descr", Value)
            End Set
        End Property


        '/// <summary>
        '/// Discount Account
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=12, StringSize:=10)> _
        Public Property DiscAcct() As String
            Get
                ' DiscAcct at index 12 comes after Descr because "desc" sorts before "disc".
                Return CStr(Me.GetPropertyValue("DiscAcct"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("DiscAcct", Value)
            End Set
        End Property


        '/// <summary>
        '/// Discount SubAccount
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=13, StringSize:=31)> _
        Public Property DiscSub() As String
            Get
                Return CStr(Me.GetPropertyValue("DiscSub"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("DiscSub", Value)
            End Set
        End Property


        '/// <summary>
        '/// Email Address
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=14, StringSize:=80)> _
        Public Property EMailAddr() As String
            Get
                ' EMailAddr, at 80 characters, is the widest field in the class.
                Return CStr(Me.GetPropertyValue("EMailAddr"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("EMailAddr", Value)
            End Set
        End Property


        '/// <summary>
        '/// Telephone Fax Number
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=15, StringSize:=30)> _
        Public Property Fax() As String
            Get
                ' Fax and Phone are both 30-character strings.
                Return CStr(Me.GetPropertyValue("Fax"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Fax", Value)
            End Set
        End Property


        '/// <summary>
        '/// FOB Desc
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=16, StringSize:=15)> _
        Public Property FOB() As String
            Get
                ' FOB follows Fax because, ignoring case, "fax" comes before "fob". The same order
                ' places FrghtCode before FrtAcct, since "frg" precedes "frt".
                Return CStr(Me.GetPropertyValue("FOB"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("FOB", Value)
            End Set
        End Property


        '/// <summary>
        '/// Freight Code
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=17, StringSize:=4)> _
        Public Property FrghtCode() As String
            Get
                ' FrghtCode is four characters wide.
                Return CStr(Me.GetPropertyValue("FrghtCode"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("FrghtCode", Value)
            End Set
        End Property


        '/// <summary>
        '/// Freight Account
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=18, StringSize:=10)> _
        Public Property FrtAcct() As String
            Get
                Return CStr(Me.GetPropertyValue("FrtAcct"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("FrtAcct", Value)
            End Set
        End Property


        '/// <summary>
        '/// Freight SubAccount
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=19, StringSize:=31)> _
        Public Property FrtSub() As String
            Get
                Return CStr(Me.GetPropertyValue("FrtSub"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("FrtSub", Value)
            End Set
        End Property


        '/// <summary>
        '/// Freight Terms
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=20, StringSize:=10)> _
        Public Property FrtTermsID() As String
            Get
                ' FrtTermsID is 10 wide and sorts after FrtSub because "frts" precedes "frtt".
                Return CStr(Me.GetPropertyValue("FrtTermsID"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("FrtTermsID", Value)
            End Set
        End Property


        '/// <summary>
        '/// Geo Code
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=21, StringSize:=10)> _
        Public Property GeoCode() As String
            Get
                ' GeoCode is a 10-character string at index 21.
                Return CStr(Me.GetPropertyValue("GeoCode"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("GeoCode", Value)
            End Set
        End Property


        '/// <summary>
        '/// Last Updated Date Time
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=22)> _
        Public Property LUpd_DateTime() As Integer
            Get
                ' LUpd_DateTime mirrors Crtd_DateTime: an Integer read through CInt and passed to
                ' the base class unchanged by the setter.
                Return CInt(Me.GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("LUpd_DateTime", Value)
            End Set
        End Property


        '/// <summary>
        '/// Last Updated in Program
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=23, StringSize:=8)> _
        Public Property LUpd_Prog() As String
            Get
                Return CStr(Me.GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("LUpd_Prog", Value)
            End Set
        End Property


        '/// <summary>
        '/// Modified by User
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=24, StringSize:=10)> _
        Public Property LUpd_User() As String
            Get
                Return CStr(Me.GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("LUpd_User", Value)
            End Set
        End Property


        '/// <summary>
        '/// MapLocation1
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=25, StringSize:=10)> _
        Public Property MapLocation() As String
            Get
                ' The storage key is "MapLocation", the property's own name, in both getter and
                ' setter.
                Return CStr(Me.GetPropertyValue("MapLocation"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("MapLocation", Value)
            End Set
        End Property


        '/// <summary>
        '/// Misc Account
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=26, StringSize:=10)> _
        Public Property MiscAcct() As String
            Get
                ' MiscAcct and MiscSub keep the 10 and 31 widths used by the other account pairs.
                Return CStr(Me.GetPropertyValue("MiscAcct"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("MiscAcct", Value)
            End Set
        End Property


        '/// <summary>
        '/// Misc SubAccount
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=27, StringSize:=31)> _
        Public Property MiscSub() As String
            Get
                Return CStr(Me.GetPropertyValue("MiscSub"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("MiscSub", Value)
            End Set
        End Property


        '/// <summary>
        '/// Name
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=28, StringSize:=60)> _
        Public Property Name() As String
            Get
                ' Name is 60 characters wide, the same as Addr1 and Addr2.
                Return CStr(Me.GetPropertyValue("Name"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Name", Value)
            End Set
        End Property


        '/// <summary>
        '/// Document ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=29)> _
        Public Property NoteId() As Integer
            Get
                ' NoteId is an Integer. If the base class returned Nothing, CInt would yield 0, as
                ' Visual Basic converts Nothing to zero.
                Return CInt(Me.GetPropertyValue("NoteId"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("NoteId", Value)
            End Set
        End Property


        '/// <summary>
        '/// Telephone Number
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=30, StringSize:=30)> _
        Public Property Phone() As String
            Get
                ' Phone at index 30 follows NoteId because "n" sorts before "p".
                Return CStr(Me.GetPropertyValue("Phone"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Phone", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future01
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=31, StringSize:=30)> _
        Public Property S4Future01() As String
            Get
                ' S4Future01 and S4Future02 are 30-character strings, S4Future03 to S4Future06 are
                ' Doubles, S4Future07 to S4Future10 are Integers, and S4Future11 and S4Future12
                ' are 10-character strings.
                Return CStr(Me.GetPropertyValue("S4Future01"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("S4Future01", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future02
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=32, StringSize:=30)> _
        Public Property S4Future02() As String
            Get
                Return CStr(Me.GetPropertyValue("S4Future02"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("S4Future02", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future03
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=33)> _
        Public Property S4Future03() As Double
            Get
                ' CDbl returns a Double. An Integer assigned to this property widens without loss,
                ' so 5 is stored as 5.0.
                Return CDbl(Me.GetPropertyValue("S4Future03"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("S4Future03", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future04
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=34)> _
        Public Property S4Future04() As Double
            Get
                Return CDbl(Me.GetPropertyValue("S4Future04"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("S4Future04", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future05
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=35)> _
        Public Property S4Future05() As Double
            Get
                Return CDbl(Me.GetPropertyValue("S4Future05"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("S4Future05", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future06
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=36)> _
        Public Property S4Future06() As Double
            Get
                Return CDbl(Me.GetPropertyValue("S4Future06"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("S4Future06", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future07
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=37)> _
        Public Property S4Future07() As Integer
            Get
                ' S4Future07 to S4Future10 take indexes 37 to 40 and read through CInt, so a
                ' stored value outside the Integer range raises OverflowException.
                Return CInt(Me.GetPropertyValue("S4Future07"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("S4Future07", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future08
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=38)> _
        Public Property S4Future08() As Integer
            Get
                Return CInt(Me.GetPropertyValue("S4Future08"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("S4Future08", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future09
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=39)> _
        Public Property S4Future09() As Integer
            Get
                Return CInt(Me.GetPropertyValue("S4Future09"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("S4Future09", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future10
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=40)> _
        Public Property S4Future10() As Integer
            Get
                Return CInt(Me.GetPropertyValue("S4Future10"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("S4Future10", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future11
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=41, StringSize:=10)> _
        Public Property S4Future11() As String
            Get
                ' S4Future11 and S4Future12 are the narrower string fields of the group, 10
                ' characters each.
                Return CStr(Me.GetPropertyValue("S4Future11"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("S4Future11", Value)
            End Set
        End Property


        '/// <summary>
        '/// S4Future12
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=42, StringSize:=10)> _
        Public Property S4Future12() As String
            Get
                Return CStr(Me.GetPropertyValue("S4Future12"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("S4Future12", Value)
            End Set
        End Property


        '/// <summary>
        '/// Ship-To ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=43, StringSize:=10)> _
        Public Property ShipToId() As String
            Get
                ' ShipToId comes after S4Future12 because the digit '4' sorts before the letter
                ' 'h', so "s4future12" precedes "shiptoid".
                Return CStr(Me.GetPropertyValue("ShipToId"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("ShipToId", Value)
            End Set
        End Property


        '/// <summary>
        '/// Ship-Via ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=44, StringSize:=15)> _
        Public Property ShipViaID() As String
            Get
                ' ShipViaID is 15 characters wide, matching CustId and FOB.
                Return CStr(Me.GetPropertyValue("ShipViaID"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("ShipViaID", Value)
            End Set
        End Property


        '/// <summary>
        '/// Site ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=45, StringSize:=10)> _
        Public Property SiteID() As String
            Get
                ' SiteID at index 45 comes before SlsAcct since "si" sorts before "sl".
                Return CStr(Me.GetPropertyValue("SiteID"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("SiteID", Value)
            End Set
        End Property


        '/// <summary>
        '/// Sales Account
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=46, StringSize:=10)> _
        Public Property SlsAcct() As String
            Get
                Return CStr(Me.GetPropertyValue("SlsAcct"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("SlsAcct", Value)
            End Set
        End Property


        '/// <summary>
        '/// Salesperson ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=47, StringSize:=10)> _
        Public Property SlsPerID() As String
            Get
                ' SlsPerID falls between SlsAcct and SlsSub because "slsp" sorts between "slsa"
                ' and "slss".
                Return CStr(Me.GetPropertyValue("SlsPerID"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("SlsPerID", Value)
            End Set
        End Property


        '/// <summary>
        '/// Sales SubAccount
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=48, StringSize:=31)> _
        Public Property SlsSub() As String
            Get
                Return CStr(Me.GetPropertyValue("SlsSub"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("SlsSub", Value)
            End Set
        End Property


        '/// <summary>
        '/// State
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=49, StringSize:=3)> _
        Public Property State() As String
            Get
                ' State is 3 characters wide. Status at index 50 follows it because "state" sorts
                ' before "status".
                Return CStr(Me.GetPropertyValue("State"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("State", Value)
            End Set
        End Property


        '/// <summary>
        '/// Address Status
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=50, StringSize:=1)> _
        Public Property Status() As String
            Get
                ' Status is a single-character field, the narrowest in the class.
                Return CStr(Me.GetPropertyValue("Status"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Status", Value)
            End Set
        End Property


        '/// <summary>
        '/// Tax ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=51, StringSize:=10), DataArrayAttribute(Dimension:=0, UpperBound:=3)> _
        Public Property TaxId(ByVal index0 As Short) As String
            Get
                ' The attribute gives dimension 0 an UpperBound of 3, so index0 picks one of four
                ' 10-character values. The getter passes index0 to GetPropertyValue after the key
                ' "TaxId"; for example, TaxId(2) asks for element 2.
                Return CStr(Me.GetPropertyValue("TaxId", index0))
            End Get
            Set(ByVal Value As String)
                ' The setter passes index0 after Value, a different argument order from the
                ' getter. Assigning TaxId(2) = "X" sends key "TaxId", value "X" and index 2.
                Me.SetPropertyValue("TaxId", Value, index0)
            End Set
        End Property


        '/// <summary>
        '/// Tax Location ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=52, StringSize:=15)> _
        Public Property TaxLocId() As String
            Get
                ' TaxLocId and TaxRegNbr are both 15 wide and, unlike TaxId, take no index.
                Return CStr(Me.GetPropertyValue("TaxLocId"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("TaxLocId", Value)
            End Set
        End Property


        '/// <summary>
        '/// Tax Registration Number
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=53, StringSize:=15)> _
        Public Property TaxRegNbr() As String
            Get
                Return CStr(Me.GetPropertyValue("TaxRegNbr"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("TaxRegNbr", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=54, StringSize:=30)> _
        Public Property User1() As String
            Get
                ' User1 and User2 are 30-character strings, User3 and User4 are Doubles, User5 and
                ' User6 are 10-character strings, and User7 and User8 are Integers.
                Return CStr(Me.GetPropertyValue("User1"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("User1", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=55, StringSize:=30)> _
        Public Property User2() As String
            Get
                Return CStr(Me.GetPropertyValue("User2"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("User2", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=56)> _
        Public Property User3() As Double
            Get
                ' CDbl converts the stored value to Double, so an Integer such as 3 comes back as
                ' 3.0.
                Return CDbl(Me.GetPropertyValue("User3"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("User3", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=57)> _
        Public Property User4() As Double
            Get
                Return CDbl(Me.GetPropertyValue("User4"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("User4", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=58, StringSize:=10)> _
        Public Property User5() As String
            Get
                ' User5 is a 10-character string held under the key "User5".
                Return CStr(Me.GetPropertyValue("User5"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("User5", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=59, StringSize:=10)> _
        Public Property User6() As String
            Get
                Return CStr(Me.GetPropertyValue("User6"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("User6", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=60)> _
        Public Property User7() As Integer
            Get
                ' User7 reads through CInt. Under Option Strict Off, assigning 2.5 stores 2 and
                ' assigning 3.5 stores 4, because of rounding to even.
                Return CInt(Me.GetPropertyValue("User7"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("User7", Value)
            End Set
        End Property


        '/// <summary>
        '/// User Defined
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=61)> _
        Public Property User8() As Integer
            Get
                Return CInt(Me.GetPropertyValue("User8"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("User8", Value)
            End Set
        End Property


        '/// <summary>
        '/// Zip Code
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=62, StringSize:=10)> _
        Public Property Zip() As String
            Get
                ' Zip, at index 62, is the last field, so the indexes run from 0 to 62 with no
                ' gaps across the 63 properties.
                Return CStr(Me.GetPropertyValue("Zip"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Zip", Value)
            End Set
        End Property


    End Class

End Module
