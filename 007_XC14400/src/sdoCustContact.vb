' Defines a customer contact record as a kernel data object with 46 typed properties. None of them
' has a backing field: each getter reads from the inherited GetPropertyValue store and each setter
' writes to it through SetPropertyValue, keyed by a string name. Each property carries a
' DataBinding attribute with its position, PropertyIndex 0 to 45, and string properties also
' declare a StringSize. The module holds two shared instances of the class, one for form binding
' and one as the buffer for data object calls. Any code in the program can reach both without
' passing them around.
Option Strict Off
Option Explicit On

''' <summary>
''' Members of a VB module are shared and can be used without qualification elsewhere in the
''' project, so bCustContact and nCustContact act as program-wide globals rather than per-form
''' state.
''' </summary>
Module sdoCustContact
	' nCustContact is the buffer used for calls to the dataobject
	' bCustContact is used to maintain form data (binding source)
    Public bCustContact As New CustContact
	''' <summary>
	''' Both instances are built by New when the module is first used. They are separate objects, so
	''' a value set on one is not automatically on the other; code must copy fields across where
	''' needed.
	''' </summary>
	Public nCustContact As New CustContact

	' These properties make up the data object.
	Public Class CustContact
		Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' Every property below follows the same pattern, so this one serves as the template. The
        ''' string passed to GetPropertyValue and SetPropertyValue is the real key, and the compiler
        ''' does not check it. Renaming the property leaves the key unchanged, and a mistyped key
        ''' breaks the link between the two. PropertyIndex 0 puts Addr1 first in the sequence, and
        ''' StringSize gives its declared length of 60.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=60)> Public Property Addr1() As String
            Get
                ' GetPropertyValue hands back a value that CStr turns into a String, so callers
                ' see the declared type of the property rather than whatever object the store
                ' holds.
                Return CStr(GetPropertyValue("Addr1"))
            End Get
            Set(ByVal Value As String)
                ' The setter must use exactly the same key as the getter. If the two strings
                ' differ, a value written here is never read back by the getter.
                SetPropertyValue("Addr1", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=60)> Public Property Addr2() As String
            Get
                Return CStr(GetPropertyValue("Addr2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Addr2", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=30)> Public Property City() As String
            Get
                Return CStr(GetPropertyValue("City"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("City", Value)
            End Set
        End Property
        ''' <summary>
        ''' ContactID is declared with room for 10 characters, while CustID at index 8 is declared
        ''' with 15. Keep the two sizes in mind when moving identifiers between them.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=10)> Public Property ContactID() As String
            Get
                Return CStr(GetPropertyValue("ContactID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ContactID", Value)
            End Set
        End Property
        ''' <summary>
        ''' Country and State (index 32) are both declared with size 3, much shorter than the 30 for
        ''' City. Longer text than that does not fit the declared size.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=3)> Public Property Country() As String
            Get
                Return CStr(GetPropertyValue("Country"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Country", Value)
            End Set
        End Property
        ''' <summary>
        ''' This is the first property without a StringSize; the attribute gives one only for String
        ''' properties. Crtd_DateTime is typed Integer rather than Date, so callers get a plain
        ''' number from it.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> Public Property Crtd_DateTime() As Integer
            Get
                ' CInt converts whatever the store returns. If a non-integral Double were stored
                ' under this key, CInt would round it to the nearest even value on a tie, so 2.5
                ' would come back as 2.
                Return CInt(GetPropertyValue("Crtd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("Crtd_DateTime", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=8)> Public Property Crtd_Prog() As String
            Get
                Return CStr(GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_Prog", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=10)> Public Property Crtd_User() As String
            Get
                Return CStr(GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_User", Value)
            End Set
        End Property
        ''' <summary>
        ''' CustID sits at index 8, between Crtd_User and EmailAddr, because the indexes follow the
        ''' property names in alphabetical order.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=15)> Public Property CustID() As String
            Get
                Return CStr(GetPropertyValue("CustID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustID", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=80)> Public Property EmailAddr() As String
            Get
                Return CStr(GetPropertyValue("EmailAddr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("EmailAddr", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=10, StringSize:=30)> Public Property Fax() As String
            Get
                Return CStr(GetPropertyValue("Fax"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Fax", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=11)> Public Property LUpd_DateTime() As Integer
            Get
                Return CInt(GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("LUpd_DateTime", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=12, StringSize:=8)> Public Property LUpd_Prog() As String
            Get
                Return CStr(GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_Prog", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=13, StringSize:=10)> Public Property LUpd_User() As String
            Get
                Return CStr(GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_User", Value)
            End Set
        End Property
        ''' <summary>
        ''' The property called Name uses the key "Name" at index 14, with a declared size of 60
        ''' like the address lines.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=60)> Public Property Name() As String
            Get
                Return CStr(GetPropertyValue("Name"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Name", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=15)> Public Property NoteID() As Integer
            Get
                Return CInt(GetPropertyValue("NoteID"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("NoteID", Value)
            End Set
        End Property
        ''' <summary>
        ''' OrderLimit is a Double, read back through CDbl. Like any Double, it holds binary
        ''' floating-point values, so comparing amounts for exact equality can miss by tiny
        ''' fractions.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=16)> Public Property OrderLimit() As Double
            Get
                Return CDbl(GetPropertyValue("OrderLimit"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("OrderLimit", Value)
            End Set
        End Property
        ''' <summary>
        ''' Phone has index 17 and POReqdAmt has 18, which shows that the order ignores case: "Ph"
        ''' comes before "PO" because h comes before o. A case-sensitive order would have put
        ''' uppercase O first.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=17, StringSize:=30)> Public Property Phone() As String
            Get
                Return CStr(GetPropertyValue("Phone"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Phone", Value)
            End Set
        End Property
        ''' <summary>
        ''' POReqdAmt is stored and returned as a Double, converted by CDbl in the same way as
        ''' OrderLimit.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=18)> Public Property POReqdAmt() As Double
            Get
                Return CDbl(GetPropertyValue("POReqdAmt"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("POReqdAmt", Value)
            End Set
        End Property
        ''' <summary>
        ''' The S4Future group takes indexes 19 to 30. Entries 01 and 02 are strings of 30, 03 to 06
        ''' are Doubles, 07 to 10 are Integers, and 11 and 12 are strings of 10. Each one reads and
        ''' writes through its own key like every other property.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=19, StringSize:=30)> Public Property S4Future01() As String
            Get
                Return CStr(GetPropertyValue("S4Future01"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future01", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=20, StringSize:=30)> Public Property S4Future02() As String
            Get
                Return CStr(GetPropertyValue("S4Future02"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future02", Value)
            End Set
        End Property
        ''' <summary>
        ''' From here to S4Future06 the values are Doubles with no StringSize, in the same form as
        ''' OrderLimit.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=21)> Public Property S4Future03() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future03"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future03", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=22)> Public Property S4Future04() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future04"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future04", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=23)> Public Property S4Future05() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future05"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future05", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=24)> Public Property S4Future06() As Double
            Get
                Return CDbl(GetPropertyValue("S4Future06"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future06", Value)
            End Set
        End Property
        ''' <summary>
        ''' S4Future07 to S4Future10 are Integers, converted with CInt like Crtd_DateTime.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=25)> Public Property S4Future07() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future07"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future07", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=26)> Public Property S4Future08() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future08"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future08", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=27)> Public Property S4Future09() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future09"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future09", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=28)> Public Property S4Future10() As Integer
            Get
                Return CInt(GetPropertyValue("S4Future10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future10", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=29, StringSize:=10)> Public Property S4Future11() As String
            Get
                Return CStr(GetPropertyValue("S4Future11"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future11", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=30, StringSize:=10)> Public Property S4Future12() As String
            Get
                Return CStr(GetPropertyValue("S4Future12"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future12", Value)
            End Set
        End Property
        ''' <summary>
        ''' Salut follows S4Future12 at index 31 because in "S4" the digit 4 sorts before the letter
        ''' a in "Sa".
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=31, StringSize:=30)> Public Property Salut() As String
            Get
                Return CStr(GetPropertyValue("Salut"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Salut", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=32, StringSize:=3)> Public Property State() As String
            Get
                Return CStr(GetPropertyValue("State"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("State", Value)
            End Set
        End Property
        ''' <summary>
        ''' Type is a VB keyword, so the property name is escaped in brackets. Callers still write
        ''' .Type, and the store key is the plain string "Type" without brackets. Its declared size
        ''' is 2.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=33, StringSize:=2)> Public Property [Type]() As String
            Get
                Return CStr(GetPropertyValue("Type"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Type", Value)
            End Set
        End Property
        ''' <summary>
        ''' User1 is at 34 and User10 at 35, before User2 at 36, because the names are sorted as
        ''' text: "User10" comes before "User2" since 1 is less than 2.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=34, StringSize:=30)> Public Property User1() As String
            Get
                Return CStr(GetPropertyValue("User1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User1", Value)
            End Set
        End Property
        ''' <summary>
        ''' User10 is an Integer, unlike the string User1 beside it, so the numeric suffixes do not
        ''' tell the types apart; check each declaration.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=35)> Public Property User10() As Integer
            Get
                Return CInt(GetPropertyValue("User10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User10", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=36, StringSize:=30)> Public Property User2() As String
            Get
                Return CStr(GetPropertyValue("User2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User2", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=37, StringSize:=30)> Public Property User3() As String
            Get
                Return CStr(GetPropertyValue("User3"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User3", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=38, StringSize:=30)> Public Property User4() As String
            Get
                Return CStr(GetPropertyValue("User4"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User4", Value)
            End Set
        End Property
        ''' <summary>
        ''' User5 and User6 are Doubles with no StringSize, while User7 and User8 return to strings
        ''' of 10.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=39)> Public Property User5() As Double
            Get
                Return CDbl(GetPropertyValue("User5"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User5", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=40)> Public Property User6() As Double
            Get
                Return CDbl(GetPropertyValue("User6"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User6", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=41, StringSize:=10)> Public Property User7() As String
            Get
                Return CStr(GetPropertyValue("User7"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User7", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=42, StringSize:=10)> Public Property User8() As String
            Get
                Return CStr(GetPropertyValue("User8"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User8", Value)
            End Set
        End Property
        ''' <summary>
        ''' User9 at index 43 is the last of the User entries, and like User10 it is an Integer.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=43)> Public Property User9() As Integer
            Get
                Return CInt(GetPropertyValue("User9"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User9", Value)
            End Set
        End Property
        ''' <summary>
        ''' WebSite is declared with 40 characters, shorter than the 80 allowed for EmailAddr.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=44, StringSize:=40)> Public Property WebSite() As String
            Get
                Return CStr(GetPropertyValue("WebSite"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("WebSite", Value)
            End Set
        End Property
        ''' <summary>
        ''' Zip closes the sequence at index 45. A property added after it would take 46, while one
        ''' inserted by name order elsewhere would push the indexes of every later property up by
        ''' one.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=45, StringSize:=10)> Public Property Zip() As String
            Get
                Return CStr(GetPropertyValue("Zip"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Zip", Value)
            End Set
        End Property
	End Class
End Module
