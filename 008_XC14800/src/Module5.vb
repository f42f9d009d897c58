' Defines a twenty-field record class on the SolomonDataObject base, plus two shared module-level
' instances of it. Every property forwards to the base, passing its own name as the key, so the
' class adds only typed access and binding metadata. DataBinding numbers the fields 0 to 19, and
' string fields carry a width, such as 80 for billtoemailaddr and 1 for coldunningletter. Unlike
' the sibling records, the positions here do not follow name order at one point, so each field's
' index has to be read from its attribute.
Option Strict Off
Option Explicit On

Imports Solomon.Kernel

Module Module5

	''' <summary>
	''' Both instances are Public module fields created on first use of the module. Any code can
	''' replace or modify them, and every reader sees those changes.
	''' </summary>
	Public bxcustext As New xcustext, nxcustext As New xcustext
	
	Public Class xcustext   'Maps to table: xCusText
		Inherits SolomonDataObject
		
		''' <summary>
		''' Does nothing beyond calling the base constructor; no field is given a starting value
		''' here.
		''' </summary>
		Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' Position 0 with an 80-character width; the key string must stay identical to the
		''' property name, because nothing checks it at compile time.
		''' </summary>
		<DataBinding(PropertyIndex:=0, StringSize:=80)> _
		Public Property billtoemailaddr() As String
			Get 
				Return GetPropertyValue("billtoemailaddr")
			End Get
			Set
				SetPropertyValue("billtoemailaddr", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=1, StringSize:=10)> _
		Public Property cpnyid() As String
			Get 
				Return GetPropertyValue("cpnyid")
			End Get
			Set
				SetPropertyValue("cpnyid", Value)
			End Set
		End Property
		
		''' <summary>
		''' The getter's result is converted to Integer at run time under Option Strict Off, so a
		''' stored value that cannot be converted raises an error when it is read.
		''' </summary>
		<DataBinding(PropertyIndex:=2)> _
		Public Property crtd_datetime() As Integer
			Get 
				Return GetPropertyValue("crtd_datetime")
			End Get
			Set
				SetPropertyValue("crtd_datetime", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=3, StringSize:=8)> _
		Public Property crtd_prog() As String
			Get 
				Return GetPropertyValue("crtd_prog")
			End Get
			Set
				SetPropertyValue("crtd_prog", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=4, StringSize:=10)> _
		Public Property crtd_user() As String
			Get 
				Return GetPropertyValue("crtd_user")
			End Get
			Set
				SetPropertyValue("crtd_user", Value)
			End Set
		End Property
		
		''' <summary>
		''' Width 15, the same as custid in the xNoteContact record, so values copied between the
		''' two records fit in both.
		''' </summary>
		<DataBinding(PropertyIndex:=5, StringSize:=15)> _
		Public Property custid() As String
			Get 
				Return GetPropertyValue("custid")
			End Get
			Set
				SetPropertyValue("custid", Value)
			End Set
		End Property
		
		''' <summary>
		''' Index 6 comes after custid (5) even though "coldunningletter" sorts before
		''' "crtd_datetime" as text, so the attribute order here is not alphabetical. The width of 1
		''' holds a single character.
		''' </summary>
		<DataBinding(PropertyIndex:=6, StringSize:=1)> _
		Public Property coldunningletter() As String
			Get 
				Return GetPropertyValue("coldunningletter")
			End Get
			Set
				SetPropertyValue("coldunningletter", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=7)> _
		Public Property lupd_datetime() As Integer
			Get 
				Return GetPropertyValue("lupd_datetime")
			End Get
			Set
				SetPropertyValue("lupd_datetime", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=8, StringSize:=8)> _
		Public Property lupd_prog() As String
			Get 
				Return GetPropertyValue("lupd_prog")
			End Get
			Set
				SetPropertyValue("lupd_prog", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=9, StringSize:=10)> _
		Public Property lupd_user() As String
			Get 
				Return GetPropertyValue("lupd_user")
			End Get
			Set
				SetPropertyValue("lupd_user", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=10, StringSize:=30)> _
		Public Property user1() As String
			Get 
				Return GetPropertyValue("user1")
			End Get
			Set
				SetPropertyValue("user1", Value)
			End Set
		End Property
		
		''' <summary>
		''' user10 takes index 11, between user1 and user2, following text order of the names.
		''' </summary>
		<DataBinding(PropertyIndex:=11)> _
		Public Property user10() As Integer
			Get 
				Return GetPropertyValue("user10")
			End Get
			Set
				SetPropertyValue("user10", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=12, StringSize:=30)> _
		Public Property user2() As String
			Get 
				Return GetPropertyValue("user2")
			End Get
			Set
				SetPropertyValue("user2", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=13, StringSize:=30)> _
		Public Property user3() As String
			Get 
				Return GetPropertyValue("user3")
			End Get
			Set
				SetPropertyValue("user3", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=14, StringSize:=30)> _
		Public Property user4() As String
			Get 
				Return GetPropertyValue("user4")
			End Get
			Set
				SetPropertyValue("user4", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=15)> _
		Public Property user5() As Double
			Get 
				Return GetPropertyValue("user5")
			End Get
			Set
				SetPropertyValue("user5", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=16)> _
		Public Property user6() As Double
			Get 
				Return GetPropertyValue("user6")
			End Get
			Set
				SetPropertyValue("user6", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=17, StringSize:=10)> _
		Public Property user7() As String
			Get 
				Return GetPropertyValue("user7")
			End Get
			Set
				SetPropertyValue("user7", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=18, StringSize:=10)> _
		Public Property user8() As String
			Get 
				Return GetPropertyValue("user8")
			End Get
			Set
				SetPropertyValue("user8", Value)
			End Set
		End Property
		
		''' <summary>
		''' Last slot, 19; a field added after it would take index 20.
		''' </summary>
		<DataBinding(PropertyIndex:=19)> _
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
