' Defines a customer record type that keeps no values of its own: each field is stored and fetched
' through the SolomonDataObject base class. It also exposes two shared instances of that type.
' Each property getter calls GetPropertyValue with the property's own name as a string key and
' casts the result with CStr, CInt, CShort or CDbl, and each setter hands the same key to
' SetPropertyValue. DataBinding attributes give every property an ordinal from 0 to 106, and give
' every String property a size. TaxID is the one array-shaped property and takes an index on each
' access. Other code can work with the two public instances or build more through the public
' parameterless constructor.
Imports Solomon.Kernel

''' <summary>
''' Members of a VB module are shared and can be named without qualification anywhere in the
''' project, so the two fields below behave as program-wide Customer objects.
''' </summary>
Module sdoCUSTOMER
    ''' <summary>
    ''' Built by the module's type initializer before any module member is first used. Because the
    ''' field is Public and writable, code may replace the whole reference as well as change
    ''' property values. Anything that kept the earlier reference would then still point at the old
    ''' object.
    ''' </summary>
    Public bCustomer As New Customer
    ''' <summary>
    ''' A second Customer object, created with its own New and so a different reference from
    ''' bCustomer. Assigning nCustomer = bCustomer would make both names point at one object, after
    ''' which a property set through either name shows up through both.
    ''' </summary>
    Public nCustomer As New Customer
    ''' <summary>
    ''' Adds no fields of its own; every property is a thin wrapper over the base class methods. The
    ''' properties are declared in no sorted order. Their PropertyIndex values nonetheless run 0
    ''' through 106, one per property with none skipped or repeated, in case-insensitive
    ''' alphabetical order of the names. A new or renamed property therefore has to be numbered with
    ''' that layout in mind.
    ''' </summary>
    Public Class Customer
        Inherits SolomonDataObject
        ''' <summary>
        ''' Dimension 0 with UpperBound 3 makes TaxID a one-dimensional array property. With
        ''' zero-based bounds that gives slots 0 through 3, four in all. It is the only property in
        ''' the class marked this way.
        ''' </summary>
        <DataArray(Dimension:=0, UpperBound:=3)> _
        <DataBinding(PropertyIndex:=92, StringSize:=10)> _
        Public Property TaxID(ByVal index0 As Int16) As String
            Get
                ' index0 goes to GetPropertyValue unchanged, so TaxID(2) reads the third slot.
                ' This class does no range check, so any handling of an index such as 4 or -1 is
                ' left to the base method.
                Return CStr(GetPropertyValue("TaxID", index0))
            End Get
            Set(ByVal value As String)
                ' The setter passes value before index0, while the getter passes only name and
                ' index. Swapping the two when copying this pattern would send the index where the
                ' value is expected.
                SetPropertyValue("TaxID", value, index0)
            End Set
        End Property
        ''' <summary>
        ''' Only String properties in this class set StringSize. Integer, Int16 and Double
        ''' properties such as this one give just a PropertyIndex.
        ''' </summary>
        <DataBinding(PropertyIndex:=71)> _
        Public Property S4Future09() As Integer
            Get
                ' CInt rounds a fractional numeric value to the nearest whole number, with ties
                ' going to the even neighbour, so 2.5 would read as 2 and 3.5 as 4. It throws
                ' OverflowException for values outside the Integer range.
                Return CInt(GetPropertyValue("S4Future09"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future09", value)
            End Set
        End Property
        ''' <summary>
        ''' Index 51 follows LUpd_User at 50 and precedes NoteId at 52, matching the alphabetical
        ''' numbering even though those properties are declared far from here.
        ''' </summary>
        <DataBinding(PropertyIndex:=51, StringSize:=60)> _
        Public Property Name() As String
            Get
                ' The string literal, not the VB property name, is what reaches the base class.
                ' Renaming the property alone keeps the old key. Editing the literal in only the
                ' getter or only the setter would make reads and writes use different keys.
                Return CStr(GetPropertyValue("Name"))
            End Get
            Set(ByVal value As String)
                ' The value is handed over as given. No trimming or length check against the
                ' StringSize of 60 happens in this setter.
                SetPropertyValue("Name", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=25, StringSize:=60)> _
        Public Property CardHldrName() As String
            Get
                Return CStr(GetPropertyValue("CardHldrName"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CardHldrName", value)
            End Set
        End Property
        ''' <summary>
        ''' Int16 properties are read back with CShort, which throws OverflowException when the
        ''' stored number lies outside -32768 to 32767. A stored 40000, for example, fails on read
        ''' rather than wrapping.
        ''' </summary>
        <DataBinding(PropertyIndex:=77)> _
        Public Property ShipCmplt() As Int16
            Get
                Return CShort(GetPropertyValue("ShipCmplt"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("ShipCmplt", value)
            End Set
        End Property
        ''' <summary>
        ''' The User fields do not share one type: User1 and User2 are String size 30, User3 and
        ''' User4 are Double, User5 and User6 are String size 10, and User7 and User8 are Integer.
        ''' Indices 98 to 105 follow that order.
        ''' </summary>
        <DataBinding(PropertyIndex:=104)> _
        Public Property User7() As Integer
            Get
                Return CInt(GetPropertyValue("User7"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User7", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=105)> _
        Public Property User8() As Integer
            Get
                Return CInt(GetPropertyValue("User8"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("User8", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=55, StringSize:=30)> _
        Public Property Phone() As String
            Get
                Return CStr(GetPropertyValue("Phone"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Phone", value)
            End Set
        End Property
        ''' <summary>
        ''' S4Future01 through S4Future12 take consecutive indices 63 to 74. The group is split by
        ''' type: 01 and 02 are String size 30, 03 to 06 are Double, 07 to 10 are Integer, and 11
        ''' and 12 are String size 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=68)> _
        Public Property S4Future06() As Double
            Get
                ' CDbl accepts any numeric input. Int16 or Integer values widen to Double without
                ' loss.
                Return CDbl(GetPropertyValue("S4Future06"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future06", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=30)> _
        Public Property ConsolInv() As Int16
            Get
                Return CShort(GetPropertyValue("ConsolInv"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("ConsolInv", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=98, StringSize:=30)> _
        Public Property User1() As String
            Get
                Return CStr(GetPropertyValue("User1"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User1", value)
            End Set
        End Property
        ''' <summary>
        ''' Index 0 opens the sequence because AccrRevAcct sorts first among the 107 names when case
        ''' is ignored.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property AccrRevAcct() As String
            Get
                Return CStr(GetPropertyValue("AccrRevAcct"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AccrRevAcct", value)
            End Set
        End Property
        ''' <summary>
        ''' CardType is one of seven properties declaring StringSize 1, along with
        ''' DocPublishingFlag, PmtMethod, ShipPctAct, Status, StmtType and TaxDflt. A longer string
        ''' still passes through the setter untouched, so any limit is applied outside this class.
        ''' </summary>
        <DataBinding(PropertyIndex:=27, StringSize:=1)> _
        Public Property CardType() As String
            Get
                Return CStr(GetPropertyValue("CardType"))
            End Get
            Set(ByVal value As String)
                ' Because the setter is not typed as Char, an empty string is accepted here just
                ' as readily as a single character.
                SetPropertyValue("CardType", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=43)> _
        Public Property DunMsg() As Int16
            Get
                Return CShort(GetPropertyValue("DunMsg"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("DunMsg", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=97)> _
        Public Property TradeDisc() As Double
            Get
                Return CDbl(GetPropertyValue("TradeDisc"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("TradeDisc", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=64, StringSize:=30)> _
        Public Property S4Future02() As String
            Get
                Return CStr(GetPropertyValue("S4Future02"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future02", value)
            End Set
        End Property
        ''' <summary>
        ''' CustId, TaxLocId and TaxExemptNbr all declare StringSize 15, as does TaxRegNbr.
        ''' </summary>
        <DataBinding(PropertyIndex:=40, StringSize:=15)> _
        Public Property CustId() As String
            Get
                Return CStr(GetPropertyValue("CustId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CustId", value)
            End Set
        End Property
        ''' <summary>
        ''' StmtCycleId and Terms_Renamed are the only properties declaring StringSize 2.
        ''' </summary>
        <DataBinding(PropertyIndex:=88, StringSize:=2)> _
        Public Property StmtCycleId() As String
            Get
                Return CStr(GetPropertyValue("StmtCycleId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("StmtCycleId", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=57, StringSize:=10)> _
        Public Property PrcLvlId() As String
            Get
                Return CStr(GetPropertyValue("PrcLvlId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PrcLvlId", value)
            End Set
        End Property
        ''' <summary>
        ''' Country and BillCountry both declare size 3, as do State and BillState, so values copied
        ''' between those pairs keep the same declared width.
        ''' </summary>
        <DataBinding(PropertyIndex:=31, StringSize:=3)> _
        Public Property Country() As String
            Get
                Return CStr(GetPropertyValue("Country"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Country", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=53)> _
        Public Property OneDraft() As Int16
            Get
                Return CShort(GetPropertyValue("OneDraft"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("OneDraft", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=82)> _
        Public Property SingleInvoice() As Int16
            Get
                Return CShort(GetPropertyValue("SingleInvoice"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("SingleInvoice", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=73, StringSize:=10)> _
        Public Property S4Future11() As String
            Get
                Return CStr(GetPropertyValue("S4Future11"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future11", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=60, StringSize:=6)> _
        Public Property PriceClassID() As String
            Get
                Return CStr(GetPropertyValue("PriceClassID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PriceClassID", value)
            End Set
        End Property
        ''' <summary>
        ''' The last-update trio mirrors the creation trio. LUpd_Prog and Crtd_Prog are String size
        ''' 8, LUpd_User and Crtd_User are String size 10, and LUpd_DateTime and Crtd_DateTime are
        ''' Integer.
        ''' </summary>
        <DataBinding(PropertyIndex:=49, StringSize:=8)> _
        Public Property LUpd_Prog() As String
            Get
                Return CStr(GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_Prog", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=29, StringSize:=6)> _
        Public Property ClassId() As String
            Get
                Return CStr(GetPropertyValue("ClassId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClassId", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=65)> _
        Public Property S4Future03() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future03"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future03", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=45, StringSize:=30)> _
        Public Property Fax() As String
            Get
                Return CStr(GetPropertyValue("Fax"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Fax", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=96, StringSize:=10)> _
        Public Property Territory() As String
            Get
                Return CStr(GetPropertyValue("Territory"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Territory", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=59, StringSize:=24)> _
        Public Property PrePaySub() As String
            Get
                Return CStr(GetPropertyValue("PrePaySub"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PrePaySub", value)
            End Set
        End Property
        ''' <summary>
        ''' Each contact field has a Bill-prefixed twin with the same type and StringSize: Addr1/2
        ''' and Name at 60; City, Phone, Fax, Attn and Salut at 30; Zip at 10; and Country and State
        ''' at 3. Copying one set onto the other never meets a smaller declared size.
        ''' </summary>
        <DataBinding(PropertyIndex:=15, StringSize:=30)> _
        Public Property BillCity() As String
            Get
                Return CStr(GetPropertyValue("BillCity"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillCity", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=74, StringSize:=10)> _
        Public Property S4Future12() As String
            Get
                Return CStr(GetPropertyValue("S4Future12"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future12", value)
            End Set
        End Property
        ''' <summary>
        ''' Account and sub pairs keep one pattern. ArAcct, AccrRevAcct, PrePayAcct and SlsAcct are
        ''' size 10, while their Sub partners ArSub, AccrRevSub, PrePaySub and SlsSub are size 24.
        ''' </summary>
        <DataBinding(PropertyIndex:=8, StringSize:=24)> _
        Public Property ArSub() As String
            Get
                Return CStr(GetPropertyValue("ArSub"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ArSub", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=61)> _
        Public Property PrtMCStmt() As Int16
            Get
                Return CShort(GetPropertyValue("PrtMCStmt"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("PrtMCStmt", value)
            End Set
        End Property
        ''' <summary>
        ''' ShipPctMax is Double while its neighbour ShipPctAct is a size 1 String. The two
        ''' therefore cannot be assigned to each other without conversion.
        ''' </summary>
        <DataBinding(PropertyIndex:=79)> _
        Public Property ShipPctMax() As Double
            Get
                Return CDbl(GetPropertyValue("ShipPctMax"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("ShipPctMax", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=84, StringSize:=10)> _
        Public Property SlsperId() As String
            Get
                Return CStr(GetPropertyValue("SlsperId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SlsperId", value)
            End Set
        End Property
        ''' <summary>
        ''' ArAcct at index 7 and ArSub at 8 sit between AgentID at 5 and Attn at 9, with
        ''' ApplFinChrg at 6. That shows the capital R in ArAcct is ignored when ordering.
        ''' </summary>
        <DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property ArAcct() As String
            Get
                Return CStr(GetPropertyValue("ArAcct"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ArAcct", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=66)> _
        Public Property S4Future04() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future04"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future04", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=42, StringSize:=1)> _
        Public Property DocPublishingFlag() As String
            Get
                Return CStr(GetPropertyValue("DocPublishingFlag"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DocPublishingFlag", value)
            End Set
        End Property
        ''' <summary>
        ''' SetupDate, like CardExpDate, Crtd_DateTime and LUpd_DateTime, is declared Integer. Dates
        ''' therefore pass through this class as whole numbers, with no date conversion done in the
        ''' getter or setter.
        ''' </summary>
        <DataBinding(PropertyIndex:=76)> _
        Public Property SetupDate() As Integer
            Get
                Return CInt(GetPropertyValue("SetupDate"))
            End Get
            Set(ByVal value As Integer)
                ' SetPropertyValue receives the Integer boxed as Object, as do all numeric
                ' setters. The getter's CInt is what turns it back.
                SetPropertyValue("SetupDate", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=14, StringSize:=30)> _
        Public Property BillAttn() As String
            Get
                Return CStr(GetPropertyValue("BillAttn"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillAttn", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=56, StringSize:=1)> _
        Public Property PmtMethod() As String
            Get
                Return CStr(GetPropertyValue("PmtMethod"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PmtMethod", value)
            End Set
        End Property
        ''' <summary>
        ''' S4Future08 sits at index 70, between S4Future07 at 69 and S4Future09 at 71, even though
        ''' the three are declared far apart.
        ''' </summary>
        <DataBinding(PropertyIndex:=70)> _
        Public Property S4Future08() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future08"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future08", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=26, StringSize:=20)> _
        Public Property CardNbr() As String
            Get
                Return CStr(GetPropertyValue("CardNbr"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CardNbr", value)
            End Set
        End Property
        ''' <summary>
        ''' Addr1 and Addr2 take indices 3 and 4, right after AcctNbr at 2. Ordinal comparison puts
        ''' a digit before a letter, so Addr1 sorts ahead of Addr2.
        ''' </summary>
        <DataBinding(PropertyIndex:=3, StringSize:=60)> _
        Public Property Addr1() As String
            Get
                Return CStr(GetPropertyValue("Addr1"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Addr1", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=11, StringSize:=10)> _
        Public Property BankID() As String
            Get
                Return CStr(GetPropertyValue("BankID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BankID", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=18, StringSize:=60)> _
        Public Property BillName() As String
            Get
                Return CStr(GetPropertyValue("BillName"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillName", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=93, StringSize:=15)> _
        Public Property TaxLocId() As String
            Get
                Return CStr(GetPropertyValue("TaxLocId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TaxLocId", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=67)> _
        Public Property S4Future05() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future05"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("S4Future05", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=91, StringSize:=15)> _
        Public Property TaxExemptNbr() As String
            Get
                Return CStr(GetPropertyValue("TaxExemptNbr"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TaxExemptNbr", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=4, StringSize:=60)> _
        Public Property Addr2() As String
            Get
                Return CStr(GetPropertyValue("Addr2"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Addr2", value)
            End Set
        End Property
        ''' <summary>
        ''' CuryRateType and CuryPrcLvlRtTp declare StringSize 6, while CuryId declares 4. A value
        ''' sized for one of the first two may exceed the declared size of CuryId.
        ''' </summary>
        <DataBinding(PropertyIndex:=38, StringSize:=6)> _
        Public Property CuryRateType() As String
            Get
                Return CStr(GetPropertyValue("CuryRateType"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CuryRateType", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=72)> _
        Public Property S4Future10() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future10"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future10", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=37, StringSize:=6)> _
        Public Property CuryPrcLvlRtTp() As String
            Get
                Return CStr(GetPropertyValue("CuryPrcLvlRtTp"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CuryPrcLvlRtTp", value)
            End Set
        End Property
        ''' <summary>
        ''' StmtType at 89 and StmtCycleId at 88 are ordered by the letter after Stmt, C before T,
        ''' not by where they are declared.
        ''' </summary>
        <DataBinding(PropertyIndex:=89, StringSize:=1)> _
        Public Property StmtType() As String
            Get
                Return CStr(GetPropertyValue("StmtType"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("StmtType", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=83, StringSize:=10)> _
        Public Property SlsAcct() As String
            Get
                Return CStr(GetPropertyValue("SlsAcct"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SlsAcct", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=12, StringSize:=60)> _
        Public Property BillAddr1() As String
            Get
                Return CStr(GetPropertyValue("BillAddr1"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillAddr1", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=1, StringSize:=24)> _
        Public Property AccrRevSub() As String
            Get
                Return CStr(GetPropertyValue("AccrRevSub"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AccrRevSub", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=16, StringSize:=3)> _
        Public Property BillCountry() As String
            Get
                Return CStr(GetPropertyValue("BillCountry"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillCountry", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=90, StringSize:=1)> _
        Public Property TaxDflt() As String
            Get
                Return CStr(GetPropertyValue("TaxDflt"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TaxDflt", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=20, StringSize:=30)> _
        Public Property BillSalut() As String
            Get
                Return CStr(GetPropertyValue("BillSalut"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillSalut", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=28, StringSize:=30)> _
        Public Property City() As String
            Get
                Return CStr(GetPropertyValue("City"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("City", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=21, StringSize:=3)> _
        Public Property BillState() As String
            Get
                Return CStr(GetPropertyValue("BillState"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillState", value)
            End Set
        End Property
        ''' <summary>
        ''' ApplFinChrg is one of twelve Int16 properties, each read through CShort. The others are
        ''' AutoApply, BillThruProject, ConsolInv, CustFillPriority, DunMsg, InvtSubst, OneDraft,
        ''' PrtMCStmt, PrtStmt, ShipCmplt and SingleInvoice.
        ''' </summary>
        <DataBinding(PropertyIndex:=6)> _
        Public Property ApplFinChrg() As Int16
            Get
                Return CShort(GetPropertyValue("ApplFinChrg"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("ApplFinChrg", value)
            End Set
        End Property
        ''' <summary>
        ''' Double stores binary floating point, so an amount such as 0.1 is held only
        ''' approximately. An equality test between CrLmt and a computed total can miss by a tiny
        ''' fraction.
        ''' </summary>
        <DataBinding(PropertyIndex:=32)> _
        Public Property CrLmt() As Double
            Get
                Return CDbl(GetPropertyValue("CrLmt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("CrLmt", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=78, StringSize:=1)> _
        Public Property ShipPctAct() As String
            Get
                Return CStr(GetPropertyValue("ShipPctAct"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ShipPctAct", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=9, StringSize:=30)> _
        Public Property Attn() As String
            Get
                Return CStr(GetPropertyValue("Attn"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Attn", value)
            End Set
        End Property
        ''' <summary>
        ''' Crtd_DateTime at 33 sorts after CrLmt at 32 because lowercase t follows l once case is
        ''' ignored.
        ''' </summary>
        <DataBinding(PropertyIndex:=33)> _
        Public Property Crtd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("Crtd_DateTime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Crtd_DateTime", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=39)> _
        Public Property CustFillPriority() As Int16
            Get
                Return CShort(GetPropertyValue("CustFillPriority"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("CustFillPriority", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=46)> _
        Public Property InvtSubst() As Int16
            Get
                Return CShort(GetPropertyValue("InvtSubst"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("InvtSubst", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=48)> _
        Public Property LUpd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LUpd_DateTime", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=52)> _
        Public Property NoteId() As Integer
            Get
                Return CInt(GetPropertyValue("NoteId"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("NoteId", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=50, StringSize:=10)> _
        Public Property LUpd_User() As String
            Get
                Return CStr(GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LUpd_User", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=54, StringSize:=6)> _
        Public Property PerNbr() As String
            Get
                Return CStr(GetPropertyValue("PerNbr"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PerNbr", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=58, StringSize:=10)> _
        Public Property PrePayAcct() As String
            Get
                Return CStr(GetPropertyValue("PrePayAcct"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PrePayAcct", value)
            End Set
        End Property
        ''' <summary>
        ''' State at 86 comes after SlsSub at 85 and before Status at 87. Comparing "Stat" with
        ''' "Stat" and then "e" with "u" decides the order.
        ''' </summary>
        <DataBinding(PropertyIndex:=86, StringSize:=3)> _
        Public Property State() As String
            Get
                Return CStr(GetPropertyValue("State"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("State", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=10)> _
        Public Property AutoApply() As Int16
            Get
                Return CShort(GetPropertyValue("AutoApply"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("AutoApply", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=2, StringSize:=30)> _
        Public Property AcctNbr() As String
            Get
                Return CStr(GetPropertyValue("AcctNbr"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AcctNbr", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=102, StringSize:=10)> _
        Public Property User5() As String
            Get
                Return CStr(GetPropertyValue("User5"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User5", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=13, StringSize:=60)> _
        Public Property BillAddr2() As String
            Get
                Return CStr(GetPropertyValue("BillAddr2"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillAddr2", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=63, StringSize:=30)> _
        Public Property S4Future01() As String
            Get
                Return CStr(GetPropertyValue("S4Future01"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("S4Future01", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=69)> _
        Public Property S4Future07() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future07"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("S4Future07", value)
            End Set
        End Property
        ''' <summary>
        ''' SICCode1 and SICCode2 take 80 and 81, after ShipPctMax at 79. Ignoring case, "shi" sorts
        ''' before "sic".
        ''' </summary>
        <DataBinding(PropertyIndex:=81, StringSize:=4)> _
        Public Property SICCode2() As String
            Get
                Return CStr(GetPropertyValue("SICCode2"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SICCode2", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=36, StringSize:=4)> _
        Public Property CuryId() As String
            Get
                Return CStr(GetPropertyValue("CuryId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CuryId", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=103, StringSize:=10)> _
        Public Property User6() As String
            Get
                Return CStr(GetPropertyValue("User6"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User6", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=62)> _
        Public Property PrtStmt() As Int16
            Get
                Return CShort(GetPropertyValue("PrtStmt"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("PrtStmt", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=85, StringSize:=24)> _
        Public Property SlsSub() As String
            Get
                Return CStr(GetPropertyValue("SlsSub"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SlsSub", value)
            End Set
        End Property
        ''' <summary>
        ''' The key sent to the base class is the full literal "Terms_Renamed", suffix included.
        ''' Code that looks the value up by a key without the suffix would not find what this
        ''' property stores.
        ''' </summary>
        <DataBinding(PropertyIndex:=95, StringSize:=2)> _
        Public Property Terms_Renamed() As String
            Get
                Return CStr(GetPropertyValue("Terms_Renamed"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Terms_Renamed", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=17, StringSize:=30)> _
        Public Property BillFax() As String
            Get
                Return CStr(GetPropertyValue("BillFax"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillFax", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=80, StringSize:=4)> _
        Public Property SICCode1() As String
            Get
                Return CStr(GetPropertyValue("SICCode1"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SICCode1", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=94, StringSize:=15)> _
        Public Property TaxRegNbr() As String
            Get
                Return CStr(GetPropertyValue("TaxRegNbr"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TaxRegNbr", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=47, StringSize:=4)> _
        Public Property LanguageID() As String
            Get
                Return CStr(GetPropertyValue("LanguageID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LanguageID", value)
            End Set
        End Property
        ''' <summary>
        ''' StringSize 80 is the largest declared in the class. Every other string is 60 or less.
        ''' </summary>
        <DataBinding(PropertyIndex:=44, StringSize:=80)> _
        Public Property EMailAddr() As String
            Get
                Return CStr(GetPropertyValue("EMailAddr"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EMailAddr", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=75, StringSize:=30)> _
        Public Property Salut() As String
            Get
                Return CStr(GetPropertyValue("Salut"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Salut", value)
            End Set
        End Property
        ''' <summary>
        ''' User3 and User4 are Double even though their neighbours User1, User2, User5 and User6
        ''' are String. Treating them alike would need a conversion.
        ''' </summary>
        <DataBinding(PropertyIndex:=101)> _
        Public Property User4() As Double
            Get
                Return CDbl(GetPropertyValue("User4"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User4", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=87, StringSize:=1)> _
        Public Property Status() As String
            Get
                Return CStr(GetPropertyValue("Status"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Status", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=99, StringSize:=30)> _
        Public Property User2() As String
            Get
                Return CStr(GetPropertyValue("User2"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("User2", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=100)> _
        Public Property User3() As Double
            Get
                ' CDbl throws InvalidCastException when the stored value is a string that does not
                ' parse as a number.
                Return CDbl(GetPropertyValue("User3"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("User3", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=19, StringSize:=30)> _
        Public Property BillPhone() As String
            Get
                Return CStr(GetPropertyValue("BillPhone"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillPhone", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=24)> _
        Public Property CardExpDate() As Integer
            Get
                Return CInt(GetPropertyValue("CardExpDate"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CardExpDate", value)
            End Set
        End Property
        ''' <summary>
        ''' Index 106 is the highest ordinal, since Zip sorts last among the 107 property names.
        ''' </summary>
        <DataBinding(PropertyIndex:=106, StringSize:=10)> _
        Public Property Zip() As String
            Get
                Return CStr(GetPropertyValue("Zip"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Zip", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=22)> _
        Public Property BillThruProject() As Int16
            Get
                Return CShort(GetPropertyValue("BillThruProject"))
            End Get
            Set(ByVal value As Int16)
                SetPropertyValue("BillThruProject", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=34, StringSize:=8)> _
        Public Property Crtd_Prog() As String
            Get
                Return CStr(GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_Prog", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=23, StringSize:=10)> _
        Public Property BillZip() As String
            Get
                Return CStr(GetPropertyValue("BillZip"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BillZip", value)
            End Set
        End Property
        ''' <summary>
        ''' Crtd_User matches LUpd_User in size 10, so a user id copied from one to the other fits
        ''' the same declared width.
        ''' </summary>
        <DataBinding(PropertyIndex:=35, StringSize:=10)> _
        Public Property Crtd_User() As String
            Get
                Return CStr(GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Crtd_User", value)
            End Set
        End Property
        <DataBinding(PropertyIndex:=5, StringSize:=10)> _
        Public Property AgentID() As String
            Get
                Return CStr(GetPropertyValue("AgentID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AgentID", value)
            End Set
        End Property
        ''' <summary>
        ''' DfltShipToId at 41 follows CustId at 40 and precedes DocPublishingFlag at 42, keeping
        ''' the alphabetical numbering to the end of the list.
        ''' </summary>
        <DataBinding(PropertyIndex:=41, StringSize:=10)> _
        Public Property DfltShipToId() As String
            Get
                Return CStr(GetPropertyValue("DfltShipToId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DfltShipToId", value)
            End Set
        End Property
        ''' <summary>
        ''' This public parameterless constructor is what allows the module fields to use As New
        ''' Customer. Its empty body still runs the base class's parameterless constructor first, so
        ''' any setup the base does is complete before a property is first read or written.
        ''' </summary>
        Public Sub New()
        End Sub
    End Class
End Module
