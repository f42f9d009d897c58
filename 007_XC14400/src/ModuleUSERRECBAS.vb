''' <summary>
''' Module members are shared across the whole assembly. Both records below are created once and
''' live for the life of the process.
''' </summary>
Module ModuleUSERRECBAS

    ''' <summary>
    ''' These are two separate instances of the same record type. A value set through one is not
    ''' seen through the other unless it is copied across.
    ''' </summary>
    Public bUserrec As New Userrec
    ''' <summary>
    ''' Both fields are Public and not ReadOnly, so any code in the assembly can assign a different
    ''' Userrec to either one. Code that kept the earlier object goes on reading that object, not
    ''' the replacement.
    ''' </summary>
    Public nUserrec As New Userrec

    ''' <summary>
    ''' Each property reads and writes its value through the base class under a literal key. Here
    ''' every key is spelled the same as its property name, so keep the two in step when renaming.
    ''' </summary>
    Public Class Userrec
        Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' PropertyIndex runs from 0 here to 55 at WindowsUserAcct with no gaps, one per property
        ''' in declaration order. Adding a field in the middle shifts every index after it.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(0))> _
        Public Property AlignFormGrid() As Short
            Get
                ' CType to Short checks range. A stored value such as 40000 throws an
                ' OverflowException instead of wrapping, and a Nothing result reads as 0.
                Return CType(Me.GetPropertyValue("AlignFormGrid"), Short)
            End Get
            Set(ByVal value As Short)
                ' The setter must use the same key as the getter, or the value written is not the
                ' one read back.
                Me.SetPropertyValue("AlignFormGrid", value)
            End Set
        End Property

        ''' <summary>
        ''' The PropertyIndex in the attribute and the string key in the accessors are written out
        ''' separately. Nothing in the class links index 1 to the key AppServerUser, so a copied
        ''' block needs both of them updated.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(1))> _
        Public Property AppServerUser() As Short
            Get
                ' The base returns Object, so the VB runtime does the conversion at run time. A
                ' stored String such as "1" parses to 1, while "yes" throws InvalidCastException.
                Return CType(Me.GetPropertyValue("AppServerUser"), Short)
            End Get
            Set(ByVal value As Short)
                ' The setter passes the value on without checking its range or meaning. Any limit
                ' on what this field may hold is left to callers and to the base class.
                Me.SetPropertyValue("AppServerUser", value)
            End Set
        End Property

        ''' <summary>
        ''' AutoDecimal carries only PropertyIndex, with no StringSize. In this class StringSize
        ''' appears only on String properties, and every non-String property has none.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(2))> _
        Public Property AutoDecimal() As Short
            Get
                ' A stored Boolean converts through CType the way VB does. True reads back as -1
                ' and False as 0, not as 1.
                Return CType(Me.GetPropertyValue("AutoDecimal"), Short)
            End Get
            Set(ByVal value As Short)
                ' A caller holding a Boolean must convert it before setting. CShort(True) gives
                ' -1, so code that later compares the read value with 1 would not match.
                Me.SetPropertyValue("AutoDecimal", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(3))> _
        Public Property AutoTab() As Short
            Get
                ' A stored Decimal converts to Short by banker's rounding. For example, 2.5D reads
                ' as 2 and 3.5D reads as 4.
                Return CType(Me.GetPropertyValue("AutoTab"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("AutoTab", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(4))> _
        Public Property BrowserOnTop() As Short
            Get
                ' A stored Char does not convert to a number in VB. CType from a boxed Char to
                ' Short throws InvalidCastException.
                Return CType(Me.GetPropertyValue("BrowserOnTop"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("BrowserOnTop", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(5))> _
        Public Property CacheFavorite() As Short
            Get
                ' The getter asks the base on every access and keeps no local copy. Two reads can
                ' differ if other code sets CacheFavorite between them.
                Return CType(Me.GetPropertyValue("CacheFavorite"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("CacheFavorite", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(6))> _
        Public Property CacheMenu() As Short
            Get
                ' A stored String in VB hex form is parsed too, so "&H10" reads back as 16.
                Return CType(Me.GetPropertyValue("CacheMenu"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("CacheMenu", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(7))> _
        Public Property CodeOnTop() As Short
            Get
                ' A stored empty string is not read as 0. Converting "" to Short throws
                ' InvalidCastException.
                Return CType(Me.GetPropertyValue("CodeOnTop"), Short)
            End Get
            Set(ByVal value As Short)
                ' Each write goes straight to the base. This class raises no change event and
                ' marks nothing itself.
                Me.SetPropertyValue("CodeOnTop", value)
            End Set
        End Property

        ''' <summary>
        ''' StringSize gives the declared field width, so CodeFont is declared for up to 32
        ''' characters.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(8), StringSize:=CShort(32))> _
        Public Property CodeFont() As String
            Get
                ' If the base returns Nothing, CType to String passes Nothing through. Callers may
                ' then get Nothing rather than an empty string.
                Return CType(Me.GetPropertyValue("CodeFont"), String)
            End Get
            Set(ByVal value As String)
                ' The setter accepts Nothing, an empty string or a string longer than 32
                ' characters. It neither trims the value nor checks it against StringSize.
                Me.SetPropertyValue("CodeFont", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(9))> _
        Public Property CodeFontSize() As Short
            Get
                ' Unlike CodeFont just above, this getter never returns Nothing, because a missing
                ' value converts to 0.
                Return CType(Me.GetPropertyValue("CodeFontSize"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("CodeFontSize", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(10))> _
        Public Property CodeTabWidth() As Short
            Get
                ' Nothing here sets a lower bound. A negative Short such as -4 is stored and read
                ' back unchanged.
                Return CType(Me.GetPropertyValue("CodeTabWidth"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("CodeTabWidth", value)
            End Set
        End Property

        ''' <summary>
        ''' ColorPref and ColorPrefPV are Integer, unlike the Short flag fields around them. Values
        ''' above 32767 therefore fit here without overflow.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(11))> _
        Public Property ColorPref() As Integer
            Get
                ' The Integer range is still checked on read. A stored Long of 3000000000 is above
                ' 2147483647, so it throws OverflowException.
                Return CType(Me.GetPropertyValue("ColorPref"), Integer)
            End Get
            Set(ByVal value As Integer)
                ' The setter takes Integer, so a Short argument widens to it implicitly. Under
                ' Option Strict On, a Long argument needs an explicit conversion.
                Me.SetPropertyValue("ColorPref", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(12))> _
        Public Property ColorPrefPV() As Integer
            Get
                ' ColorPrefPV uses its own key, separate from ColorPref. Changing one leaves the
                ' other as it was.
                Return CType(Me.GetPropertyValue("ColorPrefPV"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("ColorPrefPV", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(13), StringSize:=CShort(30))> _
        Public Property CustomGrp() As String
            Get
                ' CType turns a stored non-String value into text. For example, a Short 5 reads as
                ' "5" and a Boolean True reads as "True".
                Return CType(Me.GetPropertyValue("CustomGrp"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("CustomGrp", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(14))> _
        Public Property DefaultUser() As Short
            Get
                ' A stored Nothing and a stored 0 both read back as 0. Through this getter, a
                ' caller cannot tell an unset DefaultUser from one set to 0.
                Return CType(Me.GetPropertyValue("DefaultUser"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("DefaultUser", value)
            End Set
        End Property

        ''' <summary>
        ''' EMailAddress and HomePage are declared 255 characters wide, while Password allows 256.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(15), StringSize:=CShort(255))> _
        Public Property EMailAddress() As String
            Get
                ' No trimming is done here. Any padding the base keeps on the stored value reaches
                ' the caller unchanged.
                Return CType(Me.GetPropertyValue("EMailAddress"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("EMailAddress", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(16))> _
        Public Property EnterForTab() As Short
            Get
                ' The getter does not map nonzero values to 1. Comparisons should test the exact
                ' number that was stored.
                Return CType(Me.GetPropertyValue("EnterForTab"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("EnterForTab", value)
            End Set
        End Property

        ''' <summary>
        ''' Both the property name and its key keep the spelling Heigth. Renaming only one side
        ''' breaks the match between key and name.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(17))> _
        Public Property FormGridHeigth() As Short
            Get
                Return CType(Me.GetPropertyValue("FormGridHeigth"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("FormGridHeigth", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(18))> _
        Public Property FormGridWidth() As Short
            Get
                ' FormGridWidth and FormGridHeigth are read by separate keys in separate calls. A
                ' caller reading both makes two base lookups with nothing tying them to one
                ' consistent update.
                Return CType(Me.GetPropertyValue("FormGridWidth"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("FormGridWidth", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(19), StringSize:=CShort(255))> _
        Public Property HomePage() As String
            Get
                Return CType(Me.GetPropertyValue("HomePage"), String)
            End Get
            Set(ByVal value As String)
                ' The setter stores Nothing if given Nothing. The getter then returns Nothing, not
                ' an empty string.
                Me.SetPropertyValue("HomePage", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(20))> _
        Public Property IntLogon() As Short
            Get
                ' A stored String holding a sign also parses, so "-1" reads back as -1.
                Return CType(Me.GetPropertyValue("IntLogon"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("IntLogon", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(21), StringSize:=CShort(20))> _
        Public Property LastDatabase() As String
            Get
                ' A value longer than the 20 declared characters is not cut by this getter or
                ' setter. The width is only recorded in the attribute.
                Return CType(Me.GetPropertyValue("LastDatabase"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("LastDatabase", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(22), StringSize:=CShort(60))> _
        Public Property Location() As String
            Get
                Return CType(Me.GetPropertyValue("Location"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("Location", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(23), StringSize:=CShort(47))> _
        Public Property MenuGroup() As String
            Get
                Return CType(Me.GetPropertyValue("MenuGroup"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("MenuGroup", value)
            End Set
        End Property

        ''' <summary>
        ''' OutputFileName is declared for only 8 characters and OutputPath for 41, far narrower
        ''' than the other text fields.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(24), StringSize:=CShort(8))> _
        Public Property OutputFileName() As String
            Get
                Return CType(Me.GetPropertyValue("OutputFileName"), String)
            End Get
            Set(ByVal value As String)
                ' Callers building a value longer than 8 characters must shorten it themselves,
                ' because this setter passes the whole string on.
                Me.SetPropertyValue("OutputFileName", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(25), StringSize:=CShort(41))> _
        Public Property OutputPath() As String
            Get
                Return CType(Me.GetPropertyValue("OutputPath"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("OutputPath", value)
            End Set
        End Property

        ''' <summary>
        ''' OutputRouting, PVOptLookup, RecType and SQMOptIn are all single-character strings.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(26), StringSize:=CShort(1))> _
        Public Property OutputRouting() As String
            Get
                ' If a Char is stored rather than a String, CType turns it into a one-character
                ' String, so 'A'c reads back as "A".
                Return CType(Me.GetPropertyValue("OutputRouting"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("OutputRouting", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(27), StringSize:=CShort(256))> _
        Public Property Password() As String
            Get
                ' These accessors apply no encoding or change of their own. What is set is what
                ' the base receives under the key.
                Return CType(Me.GetPropertyValue("Password"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("Password", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(28), StringSize:=CShort(30))> _
        Public Property Phone() As String
            Get
                Return CType(Me.GetPropertyValue("Phone"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("Phone", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(29))> _
        Public Property PropertiesOnTop() As Short
            Get
                Return CType(Me.GetPropertyValue("PropertiesOnTop"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("PropertiesOnTop", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(30), StringSize:=CShort(1))> _
        Public Property PVOptLookup() As String
            Get
                ' With Option Compare Binary, the VB default, a test such as PVOptLookup = "Y" is
                ' case-sensitive, so "y" would not match.
                Return CType(Me.GetPropertyValue("PVOptLookup"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("PVOptLookup", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(31), StringSize:=CShort(1))> _
        Public Property RecType() As String
            Get
                ' VB's = operator treats Nothing and "" as equal for strings. A test such as
                ' RecType = "" therefore treats an unset RecType and an empty one alike.
                Return CType(Me.GetPropertyValue("RecType"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("RecType", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(32))> _
        Public Property Role() As Short
            Get
                Return CType(Me.GetPropertyValue("Role"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("Role", value)
            End Set
        End Property

        ''' <summary>
        ''' The S4Future fields change type by index: 33 and 34 are String, 35 to 38 Double, and 39
        ''' to 42 Integer. Keep each getter's CType and setter type matched to that.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(33), StringSize:=CShort(128))> _
        Public Property S4Future01() As String
            Get
                Return CType(Me.GetPropertyValue("S4Future01"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("S4Future01", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(34), StringSize:=CShort(30))> _
        Public Property S4Future02() As String
            Get
                Return CType(Me.GetPropertyValue("S4Future02"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("S4Future02", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(35))> _
        Public Property S4Future03() As Double
            Get
                ' A stored String is parsed with the current culture's number format. So "1,5" may
                ' read as 1.5 under one culture and fail or read differently under another.
                Return CType(Me.GetPropertyValue("S4Future03"), Double)
            End Get
            Set(ByVal value As Double)
                ' Double admits NaN and the infinities, and nothing in this setter rejects them.
                Me.SetPropertyValue("S4Future03", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(36))> _
        Public Property S4Future04() As Double
            Get
                Return CType(Me.GetPropertyValue("S4Future04"), Double)
            End Get
            Set(ByVal value As Double)
                Me.SetPropertyValue("S4Future04", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(37))> _
        Public Property S4Future05() As Double
            Get
                ' A stored whole number widens to Double, and precision is lost above 2^53. For
                ' example, a Long of 9007199254740993 reads back as 9007199254740992.
                Return CType(Me.GetPropertyValue("S4Future05"), Double)
            End Get
            Set(ByVal value As Double)
                Me.SetPropertyValue("S4Future05", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(38))> _
        Public Property S4Future06() As Double
            Get
                Return CType(Me.GetPropertyValue("S4Future06"), Double)
            End Get
            Set(ByVal value As Double)
                Me.SetPropertyValue("S4Future06", value)
            End Set
        End Property

        ''' <summary>
        ''' S4Future07 to S4Future10 are Integer, so a Double stored under these keys is rounded by
        ''' CType when read. For example, 2.5 reads back as 2, using banker's rounding.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(39))> _
        Public Property S4Future07() As Integer
            Get
                Return CType(Me.GetPropertyValue("S4Future07"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("S4Future07", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(40))> _
        Public Property S4Future08() As Integer
            Get
                ' A stored Double outside the Integer range, such as 3.0E+10, throws
                ' OverflowException instead of wrapping.
                Return CType(Me.GetPropertyValue("S4Future08"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("S4Future08", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(41))> _
        Public Property S4Future09() As Integer
            Get
                Return CType(Me.GetPropertyValue("S4Future09"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("S4Future09", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(42))> _
        Public Property S4Future10() As Integer
            Get
                ' A stored Boolean True reads back as -1 here as well, following VB's conversion
                ' from Boolean to Integer.
                Return CType(Me.GetPropertyValue("S4Future10"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("S4Future10", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(43))> _
        Public Property SaveSettingsOnExit() As Short
            Get
                ' This property only stores and returns a number, and no code in this class acts
                ' on the value.
                Return CType(Me.GetPropertyValue("SaveSettingsOnExit"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("SaveSettingsOnExit", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(44))> _
        Public Property ShowFormGrid() As Short
            Get
                Return CType(Me.GetPropertyValue("ShowFormGrid"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("ShowFormGrid", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(45))> _
        Public Property ShowGridLines() As Short
            Get
                ' ShowFormGrid, ShowGridLines and ShowGridRowNbrs each use their own key, so
                ' setting one never changes the others.
                Return CType(Me.GetPropertyValue("ShowGridLines"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("ShowGridLines", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(46))> _
        Public Property ShowGridRowNbrs() As Short
            Get
                Return CType(Me.GetPropertyValue("ShowGridRowNbrs"), Short)
            End Get
            Set(ByVal value As Short)
                Me.SetPropertyValue("ShowGridRowNbrs", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(47), StringSize:=CShort(1))> _
        Public Property SQMOptIn() As String
            Get
                ' A two-character value such as "YN" is still passed on whole by the setter,
                ' because the declared width of 1 is not enforced here.
                Return CType(Me.GetPropertyValue("SQMOptIn"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("SQMOptIn", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(48), StringSize:=CShort(30))> _
        Public Property User1() As String
            Get
                ' User1 and User2 are String while User3 and User4 below are Double, so code
                ' looping over the four cannot treat them alike.
                Return CType(Me.GetPropertyValue("User1"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User1", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(49), StringSize:=CShort(30))> _
        Public Property User2() As String
            Get
                Return CType(Me.GetPropertyValue("User2"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User2", value)
            End Set
        End Property

        ''' <summary>
        ''' User3 and User4 are Double here but String in xnaactionusr. Code that copies between the
        ''' two records by name has to convert them.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(50))> _
        Public Property User3() As Double
            Get
                Return CType(Me.GetPropertyValue("User3"), Double)
            End Get
            Set(ByVal value As Double)
                Me.SetPropertyValue("User3", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(51))> _
        Public Property User4() As Double
            Get
                Return CType(Me.GetPropertyValue("User4"), Double)
            End Get
            Set(ByVal value As Double)
                ' Double holds about 15 to 17 significant digits. A value such as 0.1 is stored as
                ' the nearest binary double and may not compare equal after arithmetic.
                Me.SetPropertyValue("User4", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(52), StringSize:=CShort(85))> _
        Public Property UserAcctAzure() As String
            Get
                Return CType(Me.GetPropertyValue("UserAcctAzure"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("UserAcctAzure", value)
            End Set
        End Property

        ''' <summary>
        ''' UserId is declared 47 characters wide, the same as MenuGroup and as UserID in
        ''' xnaactionusr.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(53), StringSize:=CShort(47))> _
        Public Property UserId() As String
            Get
                ' Keep the key spelled "UserId" exactly as written here. This class does not show
                ' whether the base treats "UserID" as the same key.
                Return CType(Me.GetPropertyValue("UserId"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("UserId", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(54), StringSize:=CShort(30))> _
        Public Property UserName() As String
            Get
                Return CType(Me.GetPropertyValue("UserName"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("UserName", value)
            End Set
        End Property

        ''' <summary>
        ''' WindowsUserAcct and UserAcctAzure are both declared 85 characters wide.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(55), StringSize:=CShort(85))> _
        Public Property WindowsUserAcct() As String
            Get
                ' A property added after WindowsUserAcct takes index 56 and leaves indexes 0 to 55
                ' as they are, unlike a property inserted in the middle.
                Return CType(Me.GetPropertyValue("WindowsUserAcct"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("WindowsUserAcct", value)
            End Set
        End Property

    End Class

End Module
