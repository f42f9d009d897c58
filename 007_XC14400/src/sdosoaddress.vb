''' <summary>
''' Holds two project-wide SOAddress records and defines SOAddress, a SolomonDataObject subclass
''' with 63 bound properties. Each property passes reads and writes to the base class under a string
''' key equal to its own name. Every getter calls GetPropertyValue and every setter calls
''' SetPropertyValue, so the values live in the base class and this class adds only typed access and
''' binding metadata. The DataBinding attributes fix each property's slot by PropertyIndex and, for
''' strings, its declared width. One DataArray attribute marks TaxId as the single indexed member.
''' Callers reach the records through the two module fields bSOAddress and nSOAddress.
''' </summary>
Module sdosoaddress
    ''' <summary>
    ''' Members of a Module are shared, so bSOAddress and nSOAddress are single instances for the
    ''' whole project, and every form reads and writes the same two objects. As New creates them as
    ''' two distinct instances of SOAddress.
    ''' </summary>
    Public bSOAddress As New SOAddress
    ''' <summary>
    ''' Both initializers run once, before the first use of any member of the module. Because the
    ''' fields are Public and not ReadOnly, any code can replace either one with a new SOAddress.
    ''' SOAddress has a Default property, so bSOAddress(2) is shorthand for bSOAddress.TaxId(2).
    ''' Writing bSOAddress(2) = value calls the TaxId setter with index0 equal to 2.
    ''' </summary>
    Public nSOAddress As New SOAddress
    ''' <summary>
    ''' Each property is bound by its PropertyIndex, which runs from 0 to 62 with no gaps. The
    ''' indices follow the declaration order, which is alphabetical by field name. Inserting or
    ''' removing a property means renumbering every later index. StringSize gives the declared size
    ''' of a string field, and Integer and Double fields carry none.
    ''' </summary>
    Public Class SOAddress
        Inherits Solomon.Kernel.SolomonDataObject
        ''' <summary>
        ''' Addr1 and Addr2 are both 60 wide, so the two Addr fields together hold at most 120
        ''' declared characters. Attn and City, which come next, drop to 30 each.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=60)> _
        Public Property Addr1() As String
            Get
                ' The key string repeats the property name exactly. Renaming the property without
                ' changing this literal leaves the getter and setter on the old key, and the
                ' compiler does not check string keys.
                Return GetPropertyValue("Addr1")
            End Get
            Set(ByVal value As String)
                ' The setter hands value on unchanged and this class measures no lengths. Nothing
                ' here stops a string longer than the declared 60 from reaching SetPropertyValue.
                SetPropertyValue("Addr1", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=60)> _
        Public Property Addr2() As String
            Get
                Return GetPropertyValue("Addr2")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Addr2", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=30)> _
        Public Property Attn() As String
            Get
                Return GetPropertyValue("Attn")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Attn", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=30)> _
        Public Property City() As String
            Get
                Return GetPropertyValue("City")
            End Get
            Set(ByVal value As String)
                ' City at 30 is half as wide as Addr1 and Addr2. Text moved from an Addr field
                ' into City can therefore be up to 30 characters longer than City's declared size.
                SetPropertyValue("City", value)
            End Set
        End Property
        ''' <summary>
        ''' Accounts and subaccounts come in pairs with the same widths every time: 10 characters
        ''' for the account and 31 for the subaccount. The pairs are COGS here, then Disc, Frt, Misc
        ''' and Sls.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=10)> _
        Public Property COGSAcct() As String
            Get
                Return GetPropertyValue("COGSAcct")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("COGSAcct", value)
            End Set
        End Property
        ''' <summary>
        ''' Most account and subaccount pairs sit next to each other: COGS at 4 and 5, Disc at 12
        ''' and 13, Frt at 18 and 19, and Misc at 26 and 27. Each pair together declares 41
        ''' characters, that is 10 plus 31.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=5, StringSize:=31)> _
        Public Property COGSSub() As String
            Get
                Return GetPropertyValue("COGSSub")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("COGSSub", value)
            End Set
        End Property
        ''' <summary>
        ''' Country and State are each declared 3 characters wide.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=3)> _
        Public Property Country() As String
            Get
                ' Country sits at index 6 and State at 49, far apart even though both are 3 wide.
                ' Each index follows the name's alphabetical place, not its meaning.
                Return GetPropertyValue("Country")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Country", value)
            End Set
        End Property
        ''' <summary>
        ''' This is an Integer, so it has no StringSize. The Crtd_ group (indices 7 to 9) and the
        ''' LUpd_ group (22 to 24) have the same layout: an Integer, an 8-character Prog and a
        ''' 10-character User.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=7)> _
        Public Property Crtd_DateTime() As Integer
            Get
                ' As an Integer this property holds whole numbers from -2,147,483,648 to
                ' 2,147,483,647. Assigning a Long outside that range fails in the caller's
                ' conversion, before this setter runs.
                Return GetPropertyValue("Crtd_DateTime")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Crtd_DateTime", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=8)> _
        Public Property Crtd_Prog() As String
            Get
                ' Crtd_Prog and LUpd_Prog are both 8 wide, and Crtd_User and LUpd_User are both
                ' 10. A value copied from one group to the other therefore fits its declared size
                ' without change.
                Return GetPropertyValue("Crtd_Prog")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_Prog", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=10)> _
        Public Property Crtd_User() As String
            Get
                Return GetPropertyValue("Crtd_User")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_User", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=10, StringSize:=15)> _
        Public Property CustId() As String
            Get
                ' CustId is 15 wide, the same as FOB, ShipViaID, TaxLocId and TaxRegNbr, while
                ' ShipToId is only 10. A 12-character CustId value fits here but would exceed
                ' ShipToId's declared size.
                Return GetPropertyValue("CustId")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CustId", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=11, StringSize:=30)> _
        Public Property Descr() As String
            Get
                ' Descr at 30 is half of Name's 60, so a value read from Name can be up to twice
                ' as long as Descr allows.
                Return GetPropertyValue("Descr")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Descr", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=12, StringSize:=10)> _
        Public Property DiscAcct() As String
            Get
                Return GetPropertyValue("DiscAcct")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DiscAcct", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=13, StringSize:=31)> _
        Public Property DiscSub() As String
            Get
                Return GetPropertyValue("DiscSub")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DiscSub", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=80)> _
        Public Property EMailAddr() As String
            Get
                ' At 80, EMailAddr is the widest string in the class. Addr1, Addr2 and Name come
                ' next at 60.
                Return GetPropertyValue("EMailAddr")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EMailAddr", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=30)> _
        Public Property Fax() As String
            Get
                ' Fax and Phone are both declared 30 wide, so one value can be stored under either
                ' key without exceeding its declared size.
                Return GetPropertyValue("Fax")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Fax", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=16, StringSize:=15)> _
        Public Property FOB() As String
            Get
                Return GetPropertyValue("FOB")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FOB", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=17, StringSize:=4)> _
        Public Property FrghtCode() As String
            Get
                ' FrghtCode allows only 4 characters. Only Status at 1 and Country and State at 3
                ' are narrower.
                Return GetPropertyValue("FrghtCode")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FrghtCode", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=10)> _
        Public Property FrtAcct() As String
            Get
                ' FrghtCode takes index 17, ahead of FrtAcct, FrtSub and FrtTermsID at 18, 19 and
                ' 20. Its spelling puts it first alphabetically, since g sorts before t.
                Return GetPropertyValue("FrtAcct")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FrtAcct", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=19, StringSize:=31)> _
        Public Property FrtSub() As String
            Get
                Return GetPropertyValue("FrtSub")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FrtSub", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=20, StringSize:=10)> _
        Public Property FrtTermsID() As String
            Get
                ' The key literal copies the casing of the property name, ID here against Id in
                ' CustId and ShipToId. A rename should carry the new casing into the literal as
                ' well, so the two stay identical.
                Return GetPropertyValue("FrtTermsID")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FrtTermsID", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=21, StringSize:=10)> _
        Public Property GeoCode() As String
            Get
                ' GeoCode shares the 10-character width of the account fields, MapLocation and
                ' SiteID.
                Return GetPropertyValue("GeoCode")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GeoCode", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=22)> _
        Public Property LUpd_DateTime() As Integer
            Get
                Return GetPropertyValue("LUpd_DateTime")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LUpd_DateTime", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=23, StringSize:=8)> _
        Public Property LUpd_Prog() As String
            Get
                Return GetPropertyValue("LUpd_Prog")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_Prog", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=24, StringSize:=10)> _
        Public Property LUpd_User() As String
            Get
                Return GetPropertyValue("LUpd_User")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_User", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=25, StringSize:=10)> _
        Public Property MapLocation() As String
            Get
                ' MapLocation is 10 wide. It sits at 25, after the LUpd_ group at 22 to 24,
                ' because M follows L in the alphabetical order.
                Return GetPropertyValue("MapLocation")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MapLocation", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=26, StringSize:=10)> _
        Public Property MiscAcct() As String
            Get
                Return GetPropertyValue("MiscAcct")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MiscAcct", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=27, StringSize:=31)> _
        Public Property MiscSub() As String
            Get
                Return GetPropertyValue("MiscSub")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MiscSub", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=28, StringSize:=60)> _
        Public Property Name() As String
            Get
                Return GetPropertyValue("Name")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Name", value)
            End Set
        End Property
        ''' <summary>
        ''' NoteId is an Integer and carries no StringSize.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=29)> _
        Public Property NoteId() As Integer
            Get
                ' NoteId is the only Integer outside the Crtd_, LUpd_, S4Future and User groups.
                ' Renaming it would move its index only if the new name sorts elsewhere and the
                ' indices are then renumbered.
                Return GetPropertyValue("NoteId")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("NoteId", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=30, StringSize:=30)> _
        Public Property Phone() As String
            Get
                ' Phone at 30 matches Fax, Attn, City and Descr. Most of the short free-text
                ' fields in this class share this width.
                Return GetPropertyValue("Phone")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Phone", value)
            End Set
        End Property
        ''' <summary>
        ''' S4Future01 to S4Future12 cover indices 31 to 42 with mixed types. They are two
        ''' 30-character strings, four Doubles, four Integers and then two 10-character strings.
        ''' Each is bound by index, so the type on each property has to stay as declared here.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=31, StringSize:=30)> _
        Public Property S4Future01() As String
            Get
                ' S4Future01 and S4Future02 match User1 and User2 in type and width, since all
                ' four are 30-character strings. Values can move between these pairs without
                ' exceeding a declared size.
                Return GetPropertyValue("S4Future01")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future01", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=32, StringSize:=30)> _
        Public Property S4Future02() As String
            Get
                Return GetPropertyValue("S4Future02")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future02", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=33)> _
        Public Property S4Future03() As Double
            Get
                ' Double setters accept Integer arguments through widening, so assigning 5 stores
                ' 5.0 with no loss. Values with a fractional part, such as 2.75, are kept exactly
                ' as the Double holds them.
                Return GetPropertyValue("S4Future03")
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future03", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=34)> _
        Public Property S4Future04() As Double
            Get
                Return GetPropertyValue("S4Future04")
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future04", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=35)> _
        Public Property S4Future05() As Double
            Get
                Return GetPropertyValue("S4Future05")
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future05", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=36)> _
        Public Property S4Future06() As Double
            Get
                Return GetPropertyValue("S4Future06")
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future06", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=37)> _
        Public Property S4Future07() As Integer
            Get
                ' Where Option Strict allows the narrowing, assigning a Double here rounds to the
                ' nearest even number. For example, 2.5 stores 2 and 3.5 stores 4, before the
                ' setter ever sees the value.
                Return GetPropertyValue("S4Future07")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future07", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=38)> _
        Public Property S4Future08() As Integer
            Get
                Return GetPropertyValue("S4Future08")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future08", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=39)> _
        Public Property S4Future09() As Integer
            Get
                Return GetPropertyValue("S4Future09")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future09", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=40)> _
        Public Property S4Future10() As Integer
            Get
                Return GetPropertyValue("S4Future10")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future10", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=41, StringSize:=10)> _
        Public Property S4Future11() As String
            Get
                ' S4Future11 and S4Future12 are only 10 wide, a third of the 30 declared for
                ' S4Future01 and S4Future02. A value fitting one string slot of this block may not
                ' fit another.
                Return GetPropertyValue("S4Future11")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future11", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=42, StringSize:=10)> _
        Public Property S4Future12() As String
            Get
                Return GetPropertyValue("S4Future12")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future12", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=43, StringSize:=10)> _
        Public Property ShipToId() As String
            Get
                ' ShipToId is 10 wide and sits at 43. Its spelling Id differs from the ID in
                ' ShipViaID and SiteID, and each key repeats its own spelling.
                Return GetPropertyValue("ShipToId")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ShipToId", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=44, StringSize:=15)> _
        Public Property ShipViaID() As String
            Get
                ' ShipViaID is 15 wide, half again as wide as ShipToId just above it. A value
                ' moved between the two keys can run 5 characters over in one direction.
                Return GetPropertyValue("ShipViaID")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ShipViaID", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=45, StringSize:=10)> _
        Public Property SiteID() As String
            Get
                Return GetPropertyValue("SiteID")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SiteID", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=46, StringSize:=10)> _
        Public Property SlsAcct() As String
            Get
                Return GetPropertyValue("SlsAcct")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SlsAcct", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=47, StringSize:=10)> _
        Public Property SlsPerID() As String
            Get
                ' SlsPerID at 47 falls between SlsAcct at 46 and SlsSub at 48 because of its
                ' spelling. So the Sls pair, unlike the other account pairs, is not adjacent.
                ' Removing SlsPerID would shift SlsSub and every later index down by one.
                Return GetPropertyValue("SlsPerID")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SlsPerID", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=48, StringSize:=31)> _
        Public Property SlsSub() As String
            Get
                Return GetPropertyValue("SlsSub")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SlsSub", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=49, StringSize:=3)> _
        Public Property State() As String
            Get
                Return GetPropertyValue("State")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("State", value)
            End Set
        End Property
        ''' <summary>
        ''' Status is declared one character wide.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=50, StringSize:=1)> _
        Public Property Status() As String
            Get
                ' At width 1, Status declares room for a single character. This class trims
                ' nothing, so a longer string reaches SetPropertyValue as given.
                Return GetPropertyValue("Status")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Status", value)
            End Set
        End Property
        ''' <summary>
        ''' The whole TaxId array takes a single PropertyIndex, 51, and TaxLocId carries on at 52.
        ''' An array therefore counts as one slot in the numbering, however many elements it has.
        ''' DataArray sets the upper bound of index0 to 3, and StringSize 10 applies to each
        ''' element.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=51, StringSize:=10)> _
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> _
        Default Public Property TaxId(ByVal index0 As Short) As String 'array element
            Get
                ' The index is passed after the key, so each element is read under the one "TaxId"
                ' name.
                Return GetPropertyValue("TaxId", index0)
            End Get
            Set(ByVal value As String)
                ' Here the value comes before the index, the reverse of the getter's argument
                ' order.
                SetPropertyValue("TaxId", value, index0)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=52, StringSize:=15)> _
        Public Property TaxLocId() As String
            Get
                ' TaxLocId stays at 52 whatever UpperBound TaxId declares, because the whole array
                ' holds only slot 51.
                Return GetPropertyValue("TaxLocId")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TaxLocId", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=53, StringSize:=15)> _
        Public Property TaxRegNbr() As String
            Get
                ' TaxRegNbr is 15 wide, the same as TaxLocId just above it, and both are wider
                ' than the 10 declared for each TaxId element.
                Return GetPropertyValue("TaxRegNbr")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TaxRegNbr", value)
            End Set
        End Property
        ''' <summary>
        ''' User1 to User8 cover indices 54 to 61. They are two 30-character strings, two Doubles,
        ''' two 10-character strings and two Integers, a different order of types from the S4Future
        ''' block.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=54, StringSize:=30)> _
        Public Property User1() As String
            Get
                Return GetPropertyValue("User1")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User1", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=55, StringSize:=30)> _
        Public Property User2() As String
            Get
                Return GetPropertyValue("User2")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User2", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=56)> _
        Public Property User3() As Double
            Get
                ' User3 and User4 are Doubles at 56 and 57, matching the Double run of S4Future03
                ' to S4Future06 at 33 to 36 in type but not in count.
                Return GetPropertyValue("User3")
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User3", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=57)> _
        Public Property User4() As Double
            Get
                Return GetPropertyValue("User4")
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User4", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=58, StringSize:=10)> _
        Public Property User5() As String
            Get
                Return GetPropertyValue("User5")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User5", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=59, StringSize:=10)> _
        Public Property User6() As String
            Get
                Return GetPropertyValue("User6")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User6", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=60)> _
        Public Property User7() As Integer
            Get
                ' User7 and User8 are Integers at 60 and 61, the last numeric slots before Zip.
                ' The same rounding on narrowing applies to them as to S4Future07.
                Return GetPropertyValue("User7")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User7", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=61)> _
        Public Property User8() As Integer
            Get
                Return GetPropertyValue("User8")
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User8", value)
            End Set
        End Property
        ''' <summary>
        ''' Zip holds the last index, 62, so a field appended after it would take 63.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=62, StringSize:=10)> _
        Public Property Zip() As String
            Get
                ' Zip is 10 wide. A 10-character value fits exactly, and an 11-character one
                ' exceeds the declared size.
                Return GetPropertyValue("Zip")
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Zip", value)
            End Set
        End Property
    End Class
End Module
