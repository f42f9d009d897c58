' Defines an eighteen-field record class on SolomonDataObject, plus two module-level instances
' shared across the program. Every property reads and writes through the base by passing its own
' name as the key, with no checking or conversion logic of its own beyond the run-time type
' conversion allowed by Option Strict Off. DataBinding positions run 0 to 17 in the text order of
' the property names, and each string field declares a width, from 8 up to 80 for emailaddr.
Option Strict Off
Option Explicit On

Imports Solomon.Kernel

Module Module6

	''' <summary>
	''' Both instances are created when the module is first touched and are shared by all callers
	''' for the rest of the run.
	''' </summary>
	Public bxsiaddrext As New xsiaddrext, nxsiaddrext As New xsiaddrext
	
	Public Class xsiaddrext   'Maps to table: xSIAddrExt
		Inherits SolomonDataObject
		
		''' <summary>
		''' Only calls the base constructor; the base owns all value storage.
		''' </summary>
		Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' Position 0 with width 10, the same width as addrid in the xNoteContact record.
		''' </summary>
		<DataBinding(PropertyIndex:=0, StringSize:=10)> _
		Public Property addrid() As String
			Get 
				Return GetPropertyValue("addrid")
			End Get
			Set
				SetPropertyValue("addrid", Value)
			End Set
		End Property
		
		''' <summary>
		''' Integer rather than a date type; values pass through the base unchanged apart from the
		''' Integer conversion on read.
		''' </summary>
		<DataBinding(PropertyIndex:=1)> _
		Public Property crtd_datetime() As Integer
			Get 
				Return GetPropertyValue("crtd_datetime")
			End Get
			Set
				SetPropertyValue("crtd_datetime", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=2, StringSize:=8)> _
		Public Property crtd_prog() As String
			Get 
				Return GetPropertyValue("crtd_prog")
			End Get
			Set
				SetPropertyValue("crtd_prog", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=3, StringSize:=10)> _
		Public Property crtd_user() As String
			Get 
				Return GetPropertyValue("crtd_user")
			End Get
			Set
				SetPropertyValue("crtd_user", Value)
			End Set
		End Property
		
		''' <summary>
		''' An 80-character width, the largest in this record; the remaining strings are 8, 10 or 30
		''' wide.
		''' </summary>
		<DataBinding(PropertyIndex:=4, StringSize:=80)> _
		Public Property emailaddr() As String
			Get 
				Return GetPropertyValue("emailaddr")
			End Get
			Set
				SetPropertyValue("emailaddr", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=5)> _
		Public Property lupd_datetime() As Integer
			Get 
				Return GetPropertyValue("lupd_datetime")
			End Get
			Set
				SetPropertyValue("lupd_datetime", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=6, StringSize:=8)> _
		Public Property lupd_prog() As String
			Get 
				Return GetPropertyValue("lupd_prog")
			End Get
			Set
				SetPropertyValue("lupd_prog", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=7, StringSize:=10)> _
		Public Property lupd_user() As String
			Get 
				Return GetPropertyValue("lupd_user")
			End Get
			Set
				SetPropertyValue("lupd_user", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=8, StringSize:=30)> _
		Public Property user1() As String
			Get 
				Return GetPropertyValue("user1")
			End Get
			Set
				SetPropertyValue("user1", Value)
			End Set
		End Property
		
		''' <summary>
		''' Index 9 falls between user1 (8) and user2 (10) because "user10" sorts before "user2" as
		''' text.
		''' </summary>
		<DataBinding(PropertyIndex:=9)> _
		Public Property user10() As Integer
			Get 
				Return GetPropertyValue("user10")
			End Get
			Set
				SetPropertyValue("user10", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=10, StringSize:=30)> _
		Public Property user2() As String
			Get 
				Return GetPropertyValue("user2")
			End Get
			Set
				SetPropertyValue("user2", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=11, StringSize:=30)> _
		Public Property user3() As String
			Get 
				Return GetPropertyValue("user3")
			End Get
			Set
				SetPropertyValue("user3", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=12, StringSize:=30)> _
		Public Property user4() As String
			Get 
				Return GetPropertyValue("user4")
			End Get
			Set
				SetPropertyValue("user4", Value)
			End Set
		End Property
		
		''' <summary>
		''' Read back as Double. A stored value that cannot be converted raises an error at the
		''' read, because Option Strict Off defers the check to run time.
		''' </summary>
		<DataBinding(PropertyIndex:=13)> _
		Public Property user5() As Double
			Get 
				Return GetPropertyValue("user5")
			End Get
			Set
				SetPropertyValue("user5", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=14)> _
		Public Property user6() As Double
			Get 
				Return GetPropertyValue("user6")
			End Get
			Set
				SetPropertyValue("user6", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=15, StringSize:=10)> _
		Public Property user7() As String
			Get 
				Return GetPropertyValue("user7")
			End Get
			Set
				SetPropertyValue("user7", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=16, StringSize:=10)> _
		Public Property user8() As String
			Get 
				Return GetPropertyValue("user8")
			End Get
			Set
				SetPropertyValue("user8", Value)
			End Set
		End Property
		
		''' <summary>
		''' Final position, 17, which closes the unbroken 0-to-17 sequence.
		''' </summary>
		<DataBinding(PropertyIndex:=17)> _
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
