' Defines a typed record of 71 batch fields and makes two ready-made instances of it available to
' the rest of the program. Each property is a thin wrapper. The getter fetches a value from the
' inherited SolomonDataObject store by a string key equal to the property's own name and converts
' it with CStr, CShort, CInt or CDbl. The setter hands the value back under the same key. The
' DataBinding attribute gives every property a position numbered 0 to 70 in declaration order, and
' gives only the string properties a declared size. No property keeps a field of its own or checks
' what it stores, so ranges and lengths are left to the base store and to callers.
Imports Solomon.Kernel

''' <summary>
''' Members of a Visual Basic Module are shared and can be named without qualifying them by the
''' module, so bBatch and nBatch are reachable by bare name from code that can see this module. The
''' module's type initializer creates both objects before either is first used.
''' </summary>
Module sdoBATCH
	''' <summary>
	''' Two separate New instances are made, and nothing here copies values between bBatch and
	''' nBatch. Both fields are Public and not ReadOnly, so any code can replace either one with a
	''' different Batch object.
	''' </summary>
	Public bBatch As New Batch()
	Public nBatch As New Batch()

	''' <summary>
	''' Batch adds no fields or logic beyond the wrapped properties. Storage, and whatever happens
	''' when a key is absent or holds a value of another type, is handled by the inherited
	''' GetPropertyValue and SetPropertyValue.
	''' </summary>
	Public Class Batch
		Inherits SolomonDataObject

        ''' <summary>
        ''' Index 0 starts a numbering with no gaps or repeats that runs up to VOBatNbrForPP at 70.
        ''' It follows declaration order, which is alphabetical ignoring case, so clearamt sits
        ''' between BatType and Cleared. Acct declares a string size of 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property Acct() As String
            Get
                ' The key here must be spelled the same as the key in the setter. Each pair in
                ' this class repeats the property name as its key, so renaming a property means
                ' changing the name and both strings together.
                Return CStr(GetPropertyValue("Acct"))
            End Get
            Set(ByVal Value As String)
                ' The setter stores Value as given. It does not trim, pad or reject a string
                ' longer than the declared size of 10.
                SetPropertyValue("Acct", Value)
            End Set
        End Property

        ''' <summary>
        ''' Numeric properties carry no StringSize, only an index. AutoRev and AutoRevCopy are
        ''' separate keys, and nothing here keeps them in step.
        ''' </summary>
        <DataBinding(PropertyIndex:=1)> _
        Public Property AutoRev() As Short
            Get
                ' CShort throws OverflowException for a stored value outside -32768 to 32767. It
                ' rounds a fractional value to the nearest integer, taking the even one on a tie,
                ' so a stored 2.5 would read back as 2.
                Return CShort(GetPropertyValue("AutoRev"))
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("AutoRev", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2)> _
        Public Property AutoRevCopy() As Short
            Get
                Return CShort(GetPropertyValue("AutoRevCopy"))
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("AutoRevCopy", Value)
            End Set
        End Property

        ''' <summary>
        ''' Size 1 is the smallest declared size. BatType, CuryMultDiv, GLPostOpt and Status share
        ''' it.
        ''' </summary>
        <DataBinding(PropertyIndex:=3, StringSize:=1)> _
        Public Property BalanceType() As String
            Get
                Return CStr(GetPropertyValue("BalanceType"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BalanceType", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=4, StringSize:=10)> _
        Public Property BankAcct() As String
            Get
                Return CStr(GetPropertyValue("BankAcct"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BankAcct", Value)
            End Set
        End Property

        ''' <summary>
        ''' Size 24, shared only with Sub_Renamed, is the second largest declared size after the 30
        ''' used by Descr, S4Future01, S4Future02, User1 and User2.
        ''' </summary>
        <DataBinding(PropertyIndex:=5, StringSize:=24)> _
        Public Property BankSub() As String
            Get
                Return CStr(GetPropertyValue("BankSub"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BankSub", Value)
            End Set
        End Property

        ''' <summary>
        ''' BaseCuryID and CuryId both declare size 4 and are stored under separate keys. The key
        ''' "CuryId" ends in a lower-case d to match its property name.
        ''' </summary>
        <DataBinding(PropertyIndex:=6, StringSize:=4)> _
        Public Property BaseCuryID() As String
            Get
                Return CStr(GetPropertyValue("BaseCuryID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BaseCuryID", Value)
            End Set
        End Property

        ''' <summary>
        ''' BatNbr, OrigBatNbr and VOBatNbrForPP each declare size 10 and use separate keys, so
        ''' setting one leaves the others unchanged.
        ''' </summary>
        <DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property BatNbr() As String
            Get
                Return CStr(GetPropertyValue("BatNbr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BatNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=1)> _
        Public Property BatType() As String
            Get
                Return CStr(GetPropertyValue("BatType"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BatType", Value)
            End Set
        End Property

        ''' <summary>
        ''' This is the only property whose name begins in lower case. Its key "clearamt" matches it
        ''' letter for letter, so a change to the casing of one should be made to the other.
        ''' </summary>
        <DataBinding(PropertyIndex:=9)> _
        Public Property clearamt() As Double
            Get
                ' CDbl throws InvalidCastException if the stored object cannot be converted to
                ' Double. Nothing here catches the exception, so it reaches whoever read the
                ' property.
                Return CDbl(GetPropertyValue("clearamt"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("clearamt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10)> _
        Public Property Cleared() As Short
            Get
                Return CShort(GetPropertyValue("Cleared"))
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("Cleared", Value)
            End Set
        End Property

        ''' <summary>
        ''' CpnyID and OrigCpnyID are separate size-10 keys, and nothing in this class copies one
        ''' into the other.
        ''' </summary>
        <DataBinding(PropertyIndex:=11, StringSize:=10)> _
        Public Property CpnyID() As String
            Get
                Return CStr(GetPropertyValue("CpnyID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CpnyID", Value)
            End Set
        End Property

        ''' <summary>
        ''' This value is held as an Integer, not a Date, so callers convert it to and from any date
        ''' form themselves. The same applies to CuryEffDate, DateClr, DateEnt and LUpd_DateTime.
        ''' </summary>
        <DataBinding(PropertyIndex:=12)> _
        Public Property Crtd_DateTime() As Integer
            Get
                ' CInt throws OverflowException outside -2147483648 to 2147483647 and rounds half
                ' to even, so a stored 3.5 would read back as 4.
                Return CInt(GetPropertyValue("Crtd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("Crtd_DateTime", Value)
            End Set
        End Property

        ''' <summary>
        ''' Crtd_Prog and LUpd_Prog declare size 8, and Crtd_User and LUpd_User declare size 10.
        ''' This class fills none of the four by itself; they change only through their setters.
        ''' </summary>
        <DataBinding(PropertyIndex:=13, StringSize:=8)> _
        Public Property Crtd_Prog() As String
            Get
                Return CStr(GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_Prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14, StringSize:=10)> _
        Public Property Crtd_User() As String
            Get
                Return CStr(GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_User", Value)
            End Set
        End Property

        ''' <summary>
        ''' CrTot, DrTot and CtrlTot are independent keys. Nothing here computes one from the others
        ''' or compares them.
        ''' </summary>
        <DataBinding(PropertyIndex:=15)> _
        Public Property CrTot() As Double
            Get
                Return CDbl(GetPropertyValue("CrTot"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CrTot", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16)> _
        Public Property CtrlTot() As Double
            Get
                Return CDbl(GetPropertyValue("CtrlTot"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CtrlTot", Value)
            End Set
        End Property

        ''' <summary>
        ''' The Cury-prefixed amounts are stored apart from CrTot, CtrlTot, DepositAmt and DrTot. No
        ''' arithmetic between them happens in this class, whatever CuryRate_Renamed and CuryMultDiv
        ''' hold.
        ''' </summary>
        <DataBinding(PropertyIndex:=17)> _
        Public Property CuryCrTot() As Double
            Get
                Return CDbl(GetPropertyValue("CuryCrTot"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryCrTot", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18)> _
        Public Property CuryCtrlTot() As Double
            Get
                Return CDbl(GetPropertyValue("CuryCtrlTot"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryCtrlTot", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=19)> _
        Public Property CuryDepositAmt() As Double
            Get
                Return CDbl(GetPropertyValue("CuryDepositAmt"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryDepositAmt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=20)> _
        Public Property CuryDrTot() As Double
            Get
                Return CDbl(GetPropertyValue("CuryDrTot"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryDrTot", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=21)> _
        Public Property CuryEffDate() As Integer
            Get
                Return CInt(GetPropertyValue("CuryEffDate"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("CuryEffDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=22, StringSize:=4)> _
        Public Property CuryId() As String
            Get
                Return CStr(GetPropertyValue("CuryId"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CuryId", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=23, StringSize:=1)> _
        Public Property CuryMultDiv() As String
            Get
                Return CStr(GetPropertyValue("CuryMultDiv"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CuryMultDiv", Value)
            End Set
        End Property

        ''' <summary>
        ''' The key also carries the _Renamed suffix, so the inherited store is asked for
        ''' "CuryRate_Renamed" and not "CuryRate".
        ''' </summary>
        <DataBinding(PropertyIndex:=24)> _
        Public Property CuryRate_Renamed() As Double
            Get
                Return CDbl(GetPropertyValue("CuryRate_Renamed"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryRate_Renamed", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=25, StringSize:=6)> _
        Public Property CuryRateType() As String
            Get
                Return CStr(GetPropertyValue("CuryRateType"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CuryRateType", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=26)> _
        Public Property Cycle() As Short
            Get
                Return CShort(GetPropertyValue("Cycle"))
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("Cycle", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=27)> _
        Public Property DateClr() As Integer
            Get
                Return CInt(GetPropertyValue("DateClr"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("DateClr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=28)> _
        Public Property DateEnt() As Integer
            Get
                Return CInt(GetPropertyValue("DateEnt"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("DateEnt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=29)> _
        Public Property DepositAmt() As Double
            Get
                Return CDbl(GetPropertyValue("DepositAmt"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("DepositAmt", Value)
            End Set
        End Property

        ''' <summary>
        ''' Size 30 is the largest declared size. The setter passes Value unchanged, so no cutting
        ''' to 30 characters happens here.
        ''' </summary>
        <DataBinding(PropertyIndex:=30, StringSize:=30)> _
        Public Property Descr() As String
            Get
                Return CStr(GetPropertyValue("Descr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Descr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=31)> _
        Public Property DrTot() As Double
            Get
                Return CDbl(GetPropertyValue("DrTot"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("DrTot", Value)
            End Set
        End Property

        ''' <summary>
        ''' EditScrnNbr and OrigScrnNbr both declare size 5 and are stored independently.
        ''' </summary>
        <DataBinding(PropertyIndex:=32, StringSize:=5)> _
        Public Property EditScrnNbr() As String
            Get
                Return CStr(GetPropertyValue("EditScrnNbr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("EditScrnNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=33, StringSize:=1)> _
        Public Property GLPostOpt() As String
            Get
                Return CStr(GetPropertyValue("GLPostOpt"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("GLPostOpt", Value)
            End Set
        End Property

        ''' <summary>
        ''' Size 3 appears only on JrnlType.
        ''' </summary>
        <DataBinding(PropertyIndex:=34, StringSize:=3)> _
        Public Property JrnlType() As String
            Get
                Return CStr(GetPropertyValue("JrnlType"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("JrnlType", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=35, StringSize:=10)> _
        Public Property LedgerID() As String
            Get
                Return CStr(GetPropertyValue("LedgerID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LedgerID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=36)> _
        Public Property LUpd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("LUpd_DateTime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=37, StringSize:=8)> _
        Public Property LUpd_Prog() As String
            Get
                Return CStr(GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_Prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=38, StringSize:=10)> _
        Public Property LUpd_User() As String
            Get
                Return CStr(GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_User", Value)
            End Set
        End Property

        ''' <summary>
        ''' Size 2, used by no other property. As with CuryRate_Renamed and Sub_Renamed, the suffix
        ''' is part of the key string.
        ''' </summary>
        <DataBinding(PropertyIndex:=39, StringSize:=2)> _
        Public Property Module_Renamed() As String
            Get
                Return CStr(GetPropertyValue("Module_Renamed"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Module_Renamed", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=40)> _
        Public Property NbrCycle() As Short
            Get
                Return CShort(GetPropertyValue("NbrCycle"))
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("NbrCycle", Value)
            End Set
        End Property

        ''' <summary>
        ''' The setter stores whatever Integer it is given, including 0 or a negative number. No
        ''' range is enforced in this class.
        ''' </summary>
        <DataBinding(PropertyIndex:=41)> _
        Public Property NoteID() As Integer
            Get
                Return CInt(GetPropertyValue("NoteID"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("NoteID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=42, StringSize:=10)> _
        Public Property OrigBatNbr() As String
            Get
                Return CStr(GetPropertyValue("OrigBatNbr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("OrigBatNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=43, StringSize:=10)> _
        Public Property OrigCpnyID() As String
            Get
                Return CStr(GetPropertyValue("OrigCpnyID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("OrigCpnyID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=44, StringSize:=5)> _
        Public Property OrigScrnNbr() As String
            Get
                Return CStr(GetPropertyValue("OrigScrnNbr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("OrigScrnNbr", Value)
            End Set
        End Property

        ''' <summary>
        ''' PerEnt and PerPost both declare size 6 and are held as strings, so any ordering on them
        ''' is a string ordering unless callers convert them.
        ''' </summary>
        <DataBinding(PropertyIndex:=45, StringSize:=6)> _
        Public Property PerEnt() As String
            Get
                Return CStr(GetPropertyValue("PerEnt"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("PerEnt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=46, StringSize:=6)> _
        Public Property PerPost() As String
            Get
                Return CStr(GetPropertyValue("PerPost"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("PerPost", Value)
            End Set
        End Property

        ''' <summary>
        ''' Rlsed is a Short, like AutoRev, AutoRevCopy, Cleared, Cycle and NbrCycle. The class does
        ''' not limit any of them to a set of allowed values.
        ''' </summary>
        <DataBinding(PropertyIndex:=47)> _
        Public Property Rlsed() As Short
            Get
                Return CShort(GetPropertyValue("Rlsed"))
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("Rlsed", Value)
            End Set
        End Property

        ''' <summary>
        ''' S4Future01 to S4Future12 take indexes 48 to 59 in type groups: two strings of size 30,
        ''' four Doubles, four Integers, then two strings of size 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=48, StringSize:=30)> _
        Public Property S4Future01() As String
            Get
                Return CStr(GetPropertyValue("S4Future01"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future01", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=49, StringSize:=30)> _
        Public Property S4Future02() As String
            Get
                Return CStr(GetPropertyValue("S4Future02"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future02", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=50)> _
        Public Property S4Future03() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future03"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future03", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=51)> _
        Public Property S4Future04() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future04"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future04", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=52)> _
        Public Property S4Future05() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future05"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future05", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=53)> _
        Public Property S4Future06() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future06"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future06", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=54)> _
        Public Property S4Future07() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future07"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future07", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=55)> _
        Public Property S4Future08() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future08"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future08", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=56)> _
        Public Property S4Future09() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future09"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future09", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=57)> _
        Public Property S4Future10() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future10", Value)
            End Set
        End Property

        ''' <summary>
        ''' S4Future11 and S4Future12 close the S4Future group at indexes 58 and 59 with size 10.
        ''' Status follows at 60.
        ''' </summary>
        <DataBinding(PropertyIndex:=58, StringSize:=10)> _
        Public Property S4Future11() As String
            Get
                Return CStr(GetPropertyValue("S4Future11"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future11", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=59, StringSize:=10)> _
        Public Property S4Future12() As String
            Get
                Return CStr(GetPropertyValue("S4Future12"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future12", Value)
            End Set
        End Property

        ''' <summary>
        ''' Size 1. The setter accepts any string, so a longer value is passed on as it is, and any
        ''' limit is left to the store.
        ''' </summary>
        <DataBinding(PropertyIndex:=60, StringSize:=1)> _
        Public Property Status() As String
            Get
                Return CStr(GetPropertyValue("Status"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Status", Value)
            End Set
        End Property

        ''' <summary>
        ''' Size 24, matching BankSub. Its key keeps the _Renamed suffix.
        ''' </summary>
        <DataBinding(PropertyIndex:=61, StringSize:=24)> _
        Public Property Sub_Renamed() As String
            Get
                Return CStr(GetPropertyValue("Sub_Renamed"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Sub_Renamed", Value)
            End Set
        End Property

        ''' <summary>
        ''' User1 to User8 take indexes 62 to 69: two strings of size 30, two Doubles, two strings
        ''' of size 10, then two Integers.
        ''' </summary>
        <DataBinding(PropertyIndex:=62, StringSize:=30)> _
        Public Property User1() As String
            Get
                Return CStr(GetPropertyValue("User1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=63, StringSize:=30)> _
        Public Property User2() As String
            Get
                Return CStr(GetPropertyValue("User2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=64)> _
        Public Property User3() As Double
            Get
                Return CDbl(GetPropertyValue("User3"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=65)> _
        Public Property User4() As Double
            Get
                Return CDbl(GetPropertyValue("User4"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User4", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=66, StringSize:=10)> _
        Public Property User5() As String
            Get
                Return CStr(GetPropertyValue("User5"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=67, StringSize:=10)> _
        Public Property User6() As String
            Get
                Return CStr(GetPropertyValue("User6"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User6", Value)
            End Set
        End Property

        ''' <summary>
        ''' User7 and User8 are the last Integer properties. Like the other Integer fields, they go
        ''' through CInt with its overflow and rounding rules.
        ''' </summary>
        <DataBinding(PropertyIndex:=68)> _
        Public Property User7() As Integer
            Get
                Return CInt(GetPropertyValue("User7"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=69)> _
        Public Property User8() As Integer
            Get
                Return CInt(GetPropertyValue("User8"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User8", Value)
            End Set
        End Property

        ''' <summary>
        ''' Index 70 is the highest in use. A new property needs an index not already taken by this
        ''' class, and placing it alphabetically among the others would break the run that follows
        ''' declaration order.
        ''' </summary>
        <DataBinding(PropertyIndex:=70, StringSize:=10)> _
        Public Property VOBatNbrForPP() As String
            Get
                Return CStr(GetPropertyValue("VOBatNbrForPP"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("VOBatNbrForPP", Value)
            End Set
        End Property

    End Class
End Module
