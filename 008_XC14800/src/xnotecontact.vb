' Defines a twenty-four-field record class on SolomonDataObject, plus two module-level instances
' of it. Every property forwards to the base's GetPropertyValue or SetPropertyValue, using its own
' name as the key, so all values live in the base object. DataBinding positions run 0 to 23 in
' text order of the names. String fields declare widths of 2, 8, 10, 15 or 30. The custid and
' addrid widths match the same-named fields in the xcustext and xsiaddrext records, so an
' identifier read from one of those records fits this one.
Option Strict Off
Option Explicit On

Imports Solomon.Kernel

Module xnotecontact

	''' <summary>
	''' Inside this module the name XNoteContact resolves to the nested class, not the module, even
	''' though Visual Basic treats the two names as the same. Both instances are shared program-wide
	''' once the module is first used.
	''' </summary>
	Public bxnotecontact As New XNoteContact, nxnotecontact As New XNoteContact
	
	''' <summary>
	''' The class has the same name as its module, differing only in case, and Visual Basic does not
	''' distinguish the two. References from outside may need to qualify the name to reach the
	''' class.
	''' </summary>
	Public Class XNoteContact   'Maps to table: xNoteContact
		Inherits SolomonDataObject
		
		''' <summary>
		''' Only chains to the base constructor; no defaults are set here.
		''' </summary>
		Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' Position 0 with width 2. "addresstype" sorts before "addrid" because "e" comes before
		''' "i" in the fifth letter.
		''' </summary>
		<DataBinding(PropertyIndex:=0, StringSize:=2)> _
		Public Property addresstype() As String
			Get 
				Return GetPropertyValue("addresstype")
			End Get
			Set
				SetPropertyValue("addresstype", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=1, StringSize:=10)> _
		Public Property addrid() As String
			Get 
				Return GetPropertyValue("addrid")
			End Get
			Set
				SetPropertyValue("addrid", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=2, StringSize:=30)> _
		Public Property attn() As String
			Get 
				Return GetPropertyValue("attn")
			End Get
			Set
				SetPropertyValue("attn", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=3, StringSize:=10)> _
		Public Property contactid() As String
			Get 
				Return GetPropertyValue("contactid")
			End Get
			Set
				SetPropertyValue("contactid", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=4)> _
		Public Property crtd_datetime() As Integer
			Get 
				Return GetPropertyValue("crtd_datetime")
			End Get
			Set
				SetPropertyValue("crtd_datetime", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=5, StringSize:=8)> _
		Public Property crtd_prog() As String
			Get 
				Return GetPropertyValue("crtd_prog")
			End Get
			Set
				SetPropertyValue("crtd_prog", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=6, StringSize:=10)> _
		Public Property crtd_user() As String
			Get 
				Return GetPropertyValue("crtd_user")
			End Get
			Set
				SetPropertyValue("crtd_user", Value)
			End Set
		End Property
		
		''' <summary>
		''' Width 15, matching custid in xcustext.
		''' </summary>
		<DataBinding(PropertyIndex:=7, StringSize:=15)> _
		Public Property custid() As String
			Get 
				Return GetPropertyValue("custid")
			End Get
			Set
				SetPropertyValue("custid", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=8)> _
		Public Property lupd_datetime() As Integer
			Get 
				Return GetPropertyValue("lupd_datetime")
			End Get
			Set
				SetPropertyValue("lupd_datetime", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=9, StringSize:=8)> _
		Public Property lupd_prog() As String
			Get 
				Return GetPropertyValue("lupd_prog")
			End Get
			Set
				SetPropertyValue("lupd_prog", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=10, StringSize:=10)> _
		Public Property lupd_user() As String
			Get 
				Return GetPropertyValue("lupd_user")
			End Get
			Set
				SetPropertyValue("lupd_user", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=11, StringSize:=30)> _
		Public Property name() As String
			Get 
				Return GetPropertyValue("name")
			End Get
			Set
				SetPropertyValue("name", Value)
			End Set
		End Property
		
		''' <summary>
		''' The getter converts the stored value to Integer at run time under Option Strict Off, so
		''' a value that cannot be converted raises an error at the read instead of at compile time.
		''' </summary>
		<DataBinding(PropertyIndex:=12)> _
		Public Property noteid() As Integer
			Get 
				Return GetPropertyValue("noteid")
			End Get
			Set
				SetPropertyValue("noteid", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=13, StringSize:=30)> _
		Public Property phone() As String
			Get 
				Return GetPropertyValue("phone")
			End Get
			Set
				SetPropertyValue("phone", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=14, StringSize:=30)> _
		Public Property user1() As String
			Get 
				Return GetPropertyValue("user1")
			End Get
			Set
				SetPropertyValue("user1", Value)
			End Set
		End Property
		
		''' <summary>
		''' Index 15 falls between user1 (14) and user2 (16) because the names sort as text, so
		''' "user10" precedes "user2".
		''' </summary>
		<DataBinding(PropertyIndex:=15)> _
		Public Property user10() As Integer
			Get 
				Return GetPropertyValue("user10")
			End Get
			Set
				SetPropertyValue("user10", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=16, StringSize:=30)> _
		Public Property user2() As String
			Get 
				Return GetPropertyValue("user2")
			End Get
			Set
				SetPropertyValue("user2", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=17, StringSize:=30)> _
		Public Property user3() As String
			Get 
				Return GetPropertyValue("user3")
			End Get
			Set
				SetPropertyValue("user3", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=18, StringSize:=30)> _
		Public Property user4() As String
			Get 
				Return GetPropertyValue("user4")
			End Get
			Set
				SetPropertyValue("user4", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=19)> _
		Public Property user5() As Double
			Get 
				Return GetPropertyValue("user5")
			End Get
			Set
				SetPropertyValue("user5", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=20)> _
		Public Property user6() As Double
			Get 
				Return GetPropertyValue("user6")
			End Get
			Set
				SetPropertyValue("user6", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=21, StringSize:=10)> _
		Public Property user7() As String
			Get 
				Return GetPropertyValue("user7")
			End Get
			Set
				SetPropertyValue("user7", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=22, StringSize:=10)> _
		Public Property user8() As String
			Get 
				Return GetPropertyValue("user8")
			End Get
			Set
				SetPropertyValue("user8", Value)
			End Set
		End Property
		
		''' <summary>
		''' Last position, 23, so the positions run 0 to 23 without a gap; user9 sorts after user8
		''' as text, which puts it at the end.
		''' </summary>
		<DataBinding(PropertyIndex:=23)> _
		Public Property user9() As Integer
			Get 
				Return GetPropertyValue("user9")
			End Get
			Set
				SetPropertyValue("user9", Value)
			End Set
		End Property
		
	End Class
End Module
