''' <summary>
''' Declares the record type for user rows and two shared module-level instances of it that other
''' code in the project reads and writes. Userrec inherits the Solomon kernel data object and adds
''' no logic of its own. Each of its 56 public properties is a typed wrapper: the getter reads a
''' value from the base object using the property's own name as the key, and the setter writes it
''' back under that same name. The DataBinding attribute on each property supplies a PropertyIndex,
''' numbered 0 through 55 without gaps, and for string fields a StringSize, as metadata for the
''' kernel's binding.
''' </summary>
Module ModuleUSERRECBAS

    ''' <summary>
    ''' Created once when the module is first used and shared by every caller that names it. Any
    ''' code that fetches into or edits bUserrec works on the same object, so one caller's changes
    ''' are seen by every other caller.
    ''' </summary>
    Public bUserrec As New Userrec
    ''' <summary>
    ''' A second, independent instance of the same type. Nothing in this module copies values
    ''' between it and bUserrec, so keeping the two in step is left to the callers.
    ''' </summary>
    Public nUserrec As New Userrec


    ''' <summary>
    ''' Holds no fields of its own: all storage lives in the base SolomonDataObject and is reached
    ''' through GetPropertyValue and SetPropertyValue with a string key. The regions for
    ''' construction and member functions are empty, so an instance starts with only what the base
    ''' constructor provides.
    ''' </summary>
    Public Class Userrec
        Inherits Solomon.Kernel.SolomonDataObject

#Region " Construct/Destruct "

#End Region


#Region " MapMethods "

#End Region

#Region " Member Functions "

#End Region


#Region " Properties "


#Region " Logic Properties "

#End Region

#Region " Datafield properties "

        ''' <summary>
        ''' The PropertyIndex values follow declaration order, from 0 here to 55 at WindowsUserAcct,
        ''' and a new field needs an index that does not collide with an existing one. Renaming a
        ''' property also means changing the string key in both of its accessors, because the key,
        ''' not the property name, is what the value is stored under.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0)> Public Property AlignFormGrid() As Int16
            Get
                ' CType converts the stored Object to Int16. A Nothing value would come back as 0,
                ' and a stored value outside -32768 to 32767 would raise an OverflowException here
                ' rather than being clipped.
                Return CType(GetPropertyValue("AlignFormGrid"), Int16)
            End Get
            Set(value As Int16)
                ' The setter accepts only Int16, so a caller holding an Integer must convert it
                ' first. CShort(1) stores 1, while CShort(40000) fails before this line is
                ' reached.
                SetPropertyValue("AlignFormGrid", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1)> Public Property AppServerUser() As Int16
            Get
                Return CType(GetPropertyValue("AppServerUser"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("AppServerUser", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> Public Property AutoDecimal() As Int16
            Get
                Return CType(GetPropertyValue("AutoDecimal"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("AutoDecimal", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=3)> Public Property AutoTab() As Int16
            Get
                Return CType(GetPropertyValue("AutoTab"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("AutoTab", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=4)> Public Property BrowserOnTop() As Int16
            Get
                Return CType(GetPropertyValue("BrowserOnTop"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("BrowserOnTop", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> Public Property CacheFavorite() As Int16
            Get
                Return CType(GetPropertyValue("CacheFavorite"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("CacheFavorite", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=6)> Public Property CacheMenu() As Int16
            Get
                Return CType(GetPropertyValue("CacheMenu"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("CacheMenu", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=7)> Public Property CodeOnTop() As Int16
            Get
                Return CType(GetPropertyValue("CodeOnTop"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("CodeOnTop", value)
            End Set
        End Property
        ''' <summary>
        ''' CodeFont is the first string field. StringSize:=32 is attribute metadata only: the
        ''' setter passes the value through without padding, trimming or checking its length, so a
        ''' 40-character name is handed to the base object unchanged.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=32)> Public Property CodeFont() As String
            Get
                ' For String properties CType(Nothing, String) yields Nothing, so callers that
                ' Trim or compare the value should allow for Nothing when the base object holds no
                ' value for the key.
                Return CType(GetPropertyValue("CodeFont"), String)
            End Get
            Set(value As String)
                SetPropertyValue("CodeFont", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=9)> Public Property CodeFontSize() As Int16
            Get
                Return CType(GetPropertyValue("CodeFontSize"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("CodeFontSize", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=10)> Public Property CodeTabWidth() As Int16
            Get
                Return CType(GetPropertyValue("CodeTabWidth"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("CodeTabWidth", value)
            End Set
        End Property
        ''' <summary>
        ''' ColorPref and ColorPrefPV are the only Int32 fields before the S4Future block, so they
        ''' can hold values beyond the Int16 range. A stored 70000 comes back intact here, where the
        ''' Int16 properties above would overflow.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=11)> Public Property ColorPref() As Int32
            Get
                Return CType(GetPropertyValue("ColorPref"), Int32)
            End Get
            Set(value As Int32)
                SetPropertyValue("ColorPref", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=12)> Public Property ColorPrefPV() As Int32
            Get
                Return CType(GetPropertyValue("ColorPrefPV"), Int32)
            End Get
            Set(value As Int32)
                SetPropertyValue("ColorPrefPV", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=13, StringSize:=30)> Public Property CustomGrp() As String
            Get
                Return CType(GetPropertyValue("CustomGrp"), String)
            End Get
            Set(value As String)
                SetPropertyValue("CustomGrp", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=14)> Public Property DefaultUser() As Int16
            Get
                Return CType(GetPropertyValue("DefaultUser"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("DefaultUser", value)
            End Set
        End Property
        ''' <summary>
        ''' EMailAddress and HomePage both declare a size of 255. As with every string field in this
        ''' class, the setter does not compare the value against that size.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=255)> Public Property EMailAddress() As String
            Get
                Return CType(GetPropertyValue("EMailAddress"), String)
            End Get
            Set(value As String)
                SetPropertyValue("EMailAddress", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=16)> Public Property EnterForTab() As Int16
            Get
                Return CType(GetPropertyValue("EnterForTab"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("EnterForTab", value)
            End Set
        End Property
        ''' <summary>
        ''' The key string carries the same spelling as the property name, FormGridHeigth. Changing
        ''' the spelling in only one accessor would make the getter and setter use two different
        ''' keys, so values written could not be read back.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=17)> Public Property FormGridHeigth() As Int16
            Get
                Return CType(GetPropertyValue("FormGridHeigth"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("FormGridHeigth", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=18)> Public Property FormGridWidth() As Int16
            Get
                Return CType(GetPropertyValue("FormGridWidth"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("FormGridWidth", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=19, StringSize:=255)> Public Property HomePage() As String
            Get
                Return CType(GetPropertyValue("HomePage"), String)
            End Get
            Set(value As String)
                SetPropertyValue("HomePage", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=20)> Public Property IntLogon() As Int16
            Get
                Return CType(GetPropertyValue("IntLogon"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("IntLogon", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=21, StringSize:=20)> Public Property LastDatabase() As String
            Get
                Return CType(GetPropertyValue("LastDatabase"), String)
            End Get
            Set(value As String)
                SetPropertyValue("LastDatabase", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=22, StringSize:=60)> Public Property Location() As String
            Get
                Return CType(GetPropertyValue("Location"), String)
            End Get
            Set(value As String)
                SetPropertyValue("Location", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=23, StringSize:=47)> Public Property MenuGroup() As String
            Get
                Return CType(GetPropertyValue("MenuGroup"), String)
            End Get
            Set(value As String)
                SetPropertyValue("MenuGroup", value)
            End Set
        End Property
        ''' <summary>
        ''' OutputFileName, OutputPath and OutputRouting declare sizes of 8, 41 and 1. Nothing in
        ''' their setters enforces these widths.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=24, StringSize:=8)> Public Property OutputFileName() As String
            Get
                Return CType(GetPropertyValue("OutputFileName"), String)
            End Get
            Set(value As String)
                SetPropertyValue("OutputFileName", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=25, StringSize:=41)> Public Property OutputPath() As String
            Get
                Return CType(GetPropertyValue("OutputPath"), String)
            End Get
            Set(value As String)
                SetPropertyValue("OutputPath", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=26, StringSize:=1)> Public Property OutputRouting() As String
            Get
                Return CType(GetPropertyValue("OutputRouting"), String)
            End Get
            Set(value As String)
                SetPropertyValue("OutputRouting", value)
            End Set
        End Property
        ''' <summary>
        ''' Password declares StringSize 256, the largest in this record. Like every other field, it
        ''' is passed to and from the base object as an ordinary string, with no transformation in
        ''' this class.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=27, StringSize:=256)> Public Property Password() As String
            Get
                Return CType(GetPropertyValue("Password"), String)
            End Get
            Set(value As String)
                SetPropertyValue("Password", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=28, StringSize:=30)> Public Property Phone() As String
            Get
                Return CType(GetPropertyValue("Phone"), String)
            End Get
            Set(value As String)
                SetPropertyValue("Phone", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=29)> Public Property PropertiesOnTop() As Int16
            Get
                Return CType(GetPropertyValue("PropertiesOnTop"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("PropertiesOnTop", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=30, StringSize:=1)> Public Property PVOptLookup() As String
            Get
                Return CType(GetPropertyValue("PVOptLookup"), String)
            End Get
            Set(value As String)
                SetPropertyValue("PVOptLookup", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=31, StringSize:=1)> Public Property RecType() As String
            Get
                Return CType(GetPropertyValue("RecType"), String)
            End Get
            Set(value As String)
                SetPropertyValue("RecType", value)
            End Set
        End Property
        ''' <summary>
        ''' Role is an Int16 like the flag-style fields around it, so the same -32768 to 32767 range
        ''' and the same overflow on conversion apply.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=32)> Public Property Role() As Int16
            Get
                Return CType(GetPropertyValue("Role"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("Role", value)
            End Set
        End Property
        ''' <summary>
        ''' Indices 33 to 42 form the S4Future block, and their types vary by position: two strings
        ''' (sizes 128 and 30), then four Double values, then four Int32 values. Code that reuses
        ''' one of these slots must pick the accessor of the matching type, for example S4Future03
        ''' for a Double or S4Future07 for an Int32.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=33, StringSize:=128)> Public Property S4Future01() As String
            Get
                Return CType(GetPropertyValue("S4Future01"), String)
            End Get
            Set(value As String)
                SetPropertyValue("S4Future01", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=34, StringSize:=30)> Public Property S4Future02() As String
            Get
                Return CType(GetPropertyValue("S4Future02"), String)
            End Get
            Set(value As String)
                SetPropertyValue("S4Future02", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=35)> Public Property S4Future03() As Double
            Get
                ' Double properties convert through CType to Double. A stored integer 5 comes back
                ' as 5.0, and Nothing comes back as 0.
                Return CType(GetPropertyValue("S4Future03"), Double)
            End Get
            Set(value As Double)
                SetPropertyValue("S4Future03", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=36)> Public Property S4Future04() As Double
            Get
                Return CType(GetPropertyValue("S4Future04"), Double)
            End Get
            Set(value As Double)
                SetPropertyValue("S4Future04", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=37)> Public Property S4Future05() As Double
            Get
                Return CType(GetPropertyValue("S4Future05"), Double)
            End Get
            Set(value As Double)
                SetPropertyValue("S4Future05", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=38)> Public Property S4Future06() As Double
            Get
                Return CType(GetPropertyValue("S4Future06"), Double)
            End Get
            Set(value As Double)
                SetPropertyValue("S4Future06", value)
            End Set
        End Property
        ''' <summary>
        ''' S4Future07 through S4Future10 are Int32, so, like ColorPref, they hold values such as
        ''' 70000 that the Int16 fields cannot.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=39)> Public Property S4Future07() As Int32
            Get
                Return CType(GetPropertyValue("S4Future07"), Int32)
            End Get
            Set(value As Int32)
                SetPropertyValue("S4Future07", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=40)> Public Property S4Future08() As Int32
            Get
                Return CType(GetPropertyValue("S4Future08"), Int32)
            End Get
            Set(value As Int32)
                SetPropertyValue("S4Future08", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=41)> Public Property S4Future09() As Int32
            Get
                Return CType(GetPropertyValue("S4Future09"), Int32)
            End Get
            Set(value As Int32)
                SetPropertyValue("S4Future09", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=42)> Public Property S4Future10() As Int32
            Get
                Return CType(GetPropertyValue("S4Future10"), Int32)
            End Get
            Set(value As Int32)
                SetPropertyValue("S4Future10", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=43)> Public Property SaveSettingsOnExit() As Int16
            Get
                Return CType(GetPropertyValue("SaveSettingsOnExit"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("SaveSettingsOnExit", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=44)> Public Property ShowFormGrid() As Int16
            Get
                Return CType(GetPropertyValue("ShowFormGrid"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("ShowFormGrid", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=45)> Public Property ShowGridLines() As Int16
            Get
                Return CType(GetPropertyValue("ShowGridLines"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("ShowGridLines", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=46)> Public Property ShowGridRowNbrs() As Int16
            Get
                Return CType(GetPropertyValue("ShowGridRowNbrs"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("ShowGridRowNbrs", value)
            End Set
        End Property
        ''' <summary>
        ''' SQMOptIn is a one-character string (StringSize 1), as are OutputRouting, PVOptLookup and
        ''' RecType. Their setters still accept a string of any length.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=47, StringSize:=1)> Public Property SQMOptIn() As String
            Get
                Return CType(GetPropertyValue("SQMOptIn"), String)
            End Get
            Set(value As String)
                SetPropertyValue("SQMOptIn", value)
            End Set
        End Property
        ''' <summary>
        ''' User1 to User4 repeat the string, string, Double, Double pattern that opens the S4Future
        ''' block, with both strings sized 30.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=48, StringSize:=30)> Public Property User1() As String
            Get
                Return CType(GetPropertyValue("User1"), String)
            End Get
            Set(value As String)
                SetPropertyValue("User1", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=49, StringSize:=30)> Public Property User2() As String
            Get
                Return CType(GetPropertyValue("User2"), String)
            End Get
            Set(value As String)
                SetPropertyValue("User2", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=50)> Public Property User3() As Double
            Get
                Return CType(GetPropertyValue("User3"), Double)
            End Get
            Set(value As Double)
                SetPropertyValue("User3", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=51)> Public Property User4() As Double
            Get
                Return CType(GetPropertyValue("User4"), Double)
            End Get
            Set(value As Double)
                SetPropertyValue("User4", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=52, StringSize:=85)> Public Property UserAcctAzure() As String
            Get
                Return CType(GetPropertyValue("UserAcctAzure"), String)
            End Get
            Set(value As String)
                SetPropertyValue("UserAcctAzure", value)
            End Set
        End Property
        ''' <summary>
        ''' UserId shares the 47-character size with MenuGroup. No property in this class is marked
        ''' as a key, so whatever identifies a row is decided outside this record type.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=53, StringSize:=47)> Public Property UserId() As String
            Get
                Return CType(GetPropertyValue("UserId"), String)
            End Get
            Set(value As String)
                SetPropertyValue("UserId", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=54, StringSize:=30)> Public Property UserName() As String
            Get
                Return CType(GetPropertyValue("UserName"), String)
            End Get
            Set(value As String)
                SetPropertyValue("UserName", value)
            End Set
        End Property
        ''' <summary>
        ''' WindowsUserAcct holds the last index, 55. A new datafield property would continue from
        ''' 56 and follow the same pair of GetPropertyValue and SetPropertyValue calls, keyed by its
        ''' own name.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=55, StringSize:=85)> Public Property WindowsUserAcct() As String
            Get
                Return CType(GetPropertyValue("WindowsUserAcct"), String)
            End Get
            Set(value As String)
                SetPropertyValue("WindowsUserAcct", value)
            End Set
        End Property

#End Region

#End Region

    End Class

End Module
