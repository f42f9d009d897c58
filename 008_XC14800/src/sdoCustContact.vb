' Defines a customer contact record as a SolomonDataObject subclass and exposes two module-level
' instances of it. Every property is a thin wrapper: the getter calls GetPropertyValue and the
' setter calls SetPropertyValue, both keyed by the property's own name as a string, so the values
' are held through the base class rather than in fields declared here. The DataBinding attribute
' on each property gives its position through PropertyIndex and, for strings, a StringSize, while
' numeric properties give only an index. Because a module's Public members are reachable without
' qualification, both instances can be used by name from anywhere in the project.
Imports Solomon.Kernel

Module sdoCustContact
	''' <summary>
	''' Built when the module's fields are initialized and not reassigned here, so any code writing
	''' to its properties changes the one object every other caller sees. It and nCustContact are
	''' separate instances, so values set on one do not appear on the other.
	''' </summary>
	Public bCustContact As New CustContact
	Public nCustContact As New CustContact

	''' <summary>
	''' PropertyIndex values run from 0 to 45 without gaps and follow the property names in
	''' case-insensitive alphabetical order. That is why User10 takes index 35, between User1 at 34
	''' and User2 at 36, and why Phone at 17 comes before POReqdAmt at 18. Keeping this pattern for
	''' a new property means renumbering every index after the point where its name sorts.
	''' </summary>
	Public Class CustContact : Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' StringSize records the declared width of each string field: 60 here and for Addr2 and
        ''' Name, 30 for City, and 10 for ContactID.
        ''' </summary>
        <DataBinding(PropertyIndex:=0,StringSize:=60)> _
		Public Property Addr1() As String
			Get
                ' The literal "Addr1" is the only link between this property and its stored value,
                ' so renaming the property without changing both strings leaves the getter and
                ' setter using the old key.
                Return GetPropertyValue("Addr1")
			End Get

			Set(Value As String)
                SetPropertyValue("Addr1", Value)
			End Set
		End Property

        <DataBinding(PropertyIndex:=1, StringSize:=60)> _
		Public Property Addr2() As String
			Get
                Return GetPropertyValue("Addr2")
			End Get

			Set(Value As String)
                SetPropertyValue("Addr2", Value)
			End Set
		End Property

        <DataBinding(PropertyIndex:=2, StringSize:=30)> _
		Public Property City() As String
			Get
                Return GetPropertyValue("City")
			End Get

			Set(Value As String)
                SetPropertyValue("City", Value)
			End Set
		End Property

        <DataBinding(PropertyIndex:=3, StringSize:=10)> _
		Public Property ContactID() As String
			Get
                Return GetPropertyValue("ContactID")
			End Get

			Set(Value As String)
                SetPropertyValue("ContactID", Value)
			End Set
		End Property

        <DataBinding(PropertyIndex:=4, StringSize:=3)> _
		Public Property Country() As String
			Get
                Return GetPropertyValue("Country")
			End Get

			Set(Value As String)
                SetPropertyValue("Country", Value)
			End Set
		End Property

		''' <summary>
		''' First non-string property: Integer and Double properties carry a PropertyIndex but no
		''' StringSize. The timestamp is typed as Integer rather than Date, so callers work with
		''' that number directly.
		''' </summary>
		<DataBinding(PropertyIndex:=5)> _
		Public Property Crtd_DateTime() As Integer
			Get
				Return GetPropertyValue("Crtd_DateTime")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("Crtd_DateTime", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=6, StringSize:=8)> _
		Public Property Crtd_Prog() As String
			Get
				Return GetPropertyValue("Crtd_Prog")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Crtd_Prog", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=7, StringSize:=10)> _
		Public Property Crtd_User() As String
			Get
				Return GetPropertyValue("Crtd_User")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Crtd_User", Value)
			End Set
		End Property

		''' <summary>
		''' CustID is declared 15 wide, against 10 for ContactID, so code moving values between the
		''' two should respect the smaller width.
		''' </summary>
		<DataBinding(PropertyIndex:=8, StringSize:=15)> _
		Public Property CustID() As String
			Get
				Return GetPropertyValue("CustID")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("CustID", Value)
			End Set
		End Property

		''' <summary>
		''' At 80, EmailAddr has the largest StringSize in the class.
		''' </summary>
		<DataBinding(PropertyIndex:=9, StringSize:=80)> _
		Public Property EmailAddr() As String
			Get
				Return GetPropertyValue("EmailAddr")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("EmailAddr", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=10, StringSize:=30)> _
		Public Property Fax() As String
			Get
				Return GetPropertyValue("Fax")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Fax", Value)
			End Set
		End Property

		''' <summary>
		''' Same Integer form as Crtd_DateTime, and the LUpd_ trio mirrors the Crtd_ trio in widths:
		''' 8 for the program string and 10 for the user string.
		''' </summary>
		<DataBinding(PropertyIndex:=11)> _
		Public Property LUpd_DateTime() As Integer
			Get
				Return GetPropertyValue("LUpd_DateTime")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("LUpd_DateTime", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=12, StringSize:=8)> _
		Public Property LUpd_Prog() As String
			Get
				Return GetPropertyValue("LUpd_Prog")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("LUpd_Prog", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=13, StringSize:=10)> _
		Public Property LUpd_User() As String
			Get
				Return GetPropertyValue("LUpd_User")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("LUpd_User", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=14, StringSize:=60)> _
		Public Property Name() As String
			Get
				Return GetPropertyValue("Name")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Name", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=15)> _
		Public Property NoteID() As Integer
			Get
				Return GetPropertyValue("NoteID")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("NoteID", Value)
			End Set
		End Property

		''' <summary>
		''' OrderLimit and POReqdAmt are the only Double properties outside the S4Future and User
		''' groups.
		''' </summary>
		<DataBinding(PropertyIndex:=16)> _
		Public Property OrderLimit() As Double
			Get
				Return GetPropertyValue("OrderLimit")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("OrderLimit", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=17, StringSize:=30)> _
		Public Property Phone() As String
			Get
				Return GetPropertyValue("Phone")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Phone", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=18)> _
		Public Property POReqdAmt() As Double
			Get
				Return GetPropertyValue("POReqdAmt")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("POReqdAmt", Value)
			End Set
		End Property

		''' <summary>
		''' S4Future01 through S4Future12 fill indexes 19 to 30 as one block: two 30-wide strings,
		''' four Doubles (03 to 06), four Integers (07 to 10), then two 10-wide strings.
		''' </summary>
		<DataBinding(PropertyIndex:=19, StringSize:=30)> _
		Public Property S4Future01() As String
			Get
				Return GetPropertyValue("S4Future01")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("S4Future01", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=20, StringSize:=30)> _
		Public Property S4Future02() As String
			Get
				Return GetPropertyValue("S4Future02")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("S4Future02", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=21)> _
		Public Property S4Future03() As Double
			Get
				Return GetPropertyValue("S4Future03")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("S4Future03", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=22)> _
		Public Property S4Future04() As Double
			Get
				Return GetPropertyValue("S4Future04")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("S4Future04", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=23)> _
		Public Property S4Future05() As Double
			Get
				Return GetPropertyValue("S4Future05")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("S4Future05", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=24)> _
		Public Property S4Future06() As Double
			Get
				Return GetPropertyValue("S4Future06")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("S4Future06", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=25)> _
		Public Property S4Future07() As Integer
			Get
				Return GetPropertyValue("S4Future07")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("S4Future07", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=26)> _
		Public Property S4Future08() As Integer
			Get
				Return GetPropertyValue("S4Future08")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("S4Future08", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=27)> _
		Public Property S4Future09() As Integer
			Get
				Return GetPropertyValue("S4Future09")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("S4Future09", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=28)> _
		Public Property S4Future10() As Integer
			Get
				Return GetPropertyValue("S4Future10")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("S4Future10", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=29, StringSize:=10)> _
		Public Property S4Future11() As String
			Get
				Return GetPropertyValue("S4Future11")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("S4Future11", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=30, StringSize:=10)> _
		Public Property S4Future12() As String
			Get
				Return GetPropertyValue("S4Future12")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("S4Future12", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=31, StringSize:=30)> _
		Public Property Salut() As String
			Get
				Return GetPropertyValue("Salut")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Salut", Value)
			End Set
		End Property

		''' <summary>
		''' State shares a width of 3 with Country, and Type below, at 2, is the narrowest string in
		''' the class.
		''' </summary>
		<DataBinding(PropertyIndex:=32, StringSize:=3)> _
		Public Property State() As String
			Get
				Return GetPropertyValue("State")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("State", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=33, StringSize:=2)> _
		Public Property Type() As String
			Get
				Return GetPropertyValue("Type")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Type", Value)
			End Set
		End Property

		''' <summary>
		''' User1 through User10 use the same mix of types as the S4Future block but appear out of
		''' numeric order because of the sort: strings User1 to User4 at 30 wide, Doubles User5 and
		''' User6, strings User7 and User8 at 10 wide, and Integers User9 and User10.
		''' </summary>
		<DataBinding(PropertyIndex:=34, StringSize:=30)> _
		Public Property User1() As String
			Get
				Return GetPropertyValue("User1")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("User1", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=35)> _
		Public Property User10() As Integer
			Get
				Return GetPropertyValue("User10")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("User10", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=36, StringSize:=30)> _
		Public Property User2() As String
			Get
				Return GetPropertyValue("User2")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("User2", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=37, StringSize:=30)> _
		Public Property User3() As String
			Get
				Return GetPropertyValue("User3")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("User3", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=38, StringSize:=30)> _
		Public Property User4() As String
			Get
				Return GetPropertyValue("User4")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("User4", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=39)> _
		Public Property User5() As Double
			Get
				Return GetPropertyValue("User5")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("User5", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=40)> _
		Public Property User6() As Double
			Get
				Return GetPropertyValue("User6")
			End Get

			Set(ByVal Value As Double)
				SetPropertyValue("User6", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=41, StringSize:=10)> _
		Public Property User7() As String
			Get
				Return GetPropertyValue("User7")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("User7", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=42, StringSize:=10)> _
		Public Property User8() As String
			Get
				Return GetPropertyValue("User8")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("User8", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=43)> _
		Public Property User9() As Integer
			Get
				Return GetPropertyValue("User9")
			End Get

			Set(ByVal Value As Integer)
				SetPropertyValue("User9", Value)
			End Set
		End Property

		<DataBinding(PropertyIndex:=44, StringSize:=40)> _
		Public Property WebSite() As String
			Get
				Return GetPropertyValue("WebSite")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("WebSite", Value)
			End Set
		End Property

		''' <summary>
		''' Zip holds the last index, 45, so the class binds 46 properties in all.
		''' </summary>
		<DataBinding(PropertyIndex:=45, StringSize:=10)> _
		Public Property Zip() As String
			Get
				Return GetPropertyValue("Zip")
			End Get

			Set(ByVal Value As String)
				SetPropertyValue("Zip", Value)
			End Set
		End Property

	End Class

End Module
