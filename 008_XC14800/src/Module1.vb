' Defines a record class of eighteen typed properties, plus two module-level instances of it that
' the rest of the program can reach. None of the properties stores anything itself: each passes
' its own name as a string key to GetPropertyValue or SetPropertyValue on the SolomonDataObject
' base, so the base holds the values. Each DataBinding attribute gives a zero-based position,
' running 0 to 17 in the same order as the property names, and string fields also get a width.
' Because Option Strict is Off, a getter's result is converted to the declared type at run time.
Option Strict Off
Option Explicit On

Imports Solomon.Kernel

Module Module1

	''' <summary>
	''' Both instances are created when the module is first used and live for the whole run. As
	''' Public module fields they are shared by every caller, so a value set through one caller is
	''' what any other caller later reads.
	''' </summary>
	Public bxarcolpalsetup As New XARCOLPALSETUP, nxarcolpalsetup As New XARCOLPALSETUP
	
	Public Class XARCOLPALSETUP   'Maps to table: xARColPalSetup
		Inherits SolomonDataObject
		
		''' <summary>
		''' Only chains to the base constructor, so any setup of the value storage is left to
		''' SolomonDataObject.
		''' </summary>
		Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' The compiler does not check the key string against the property name. Renaming a
		''' property without also changing its key string leaves the two out of step.
		''' </summary>
		<DataBinding(PropertyIndex:=0)> _
		Public Property crtd_datetime() As Integer
			Get 
				Return GetPropertyValue("crtd_datetime")
			End Get
			Set
				SetPropertyValue("crtd_datetime", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=1, StringSize:=8)> _
		Public Property crtd_prog() As String
			Get 
				Return GetPropertyValue("crtd_prog")
			End Get
			Set
				SetPropertyValue("crtd_prog", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=2, StringSize:=10)> _
		Public Property crtd_user() As String
			Get 
				Return GetPropertyValue("crtd_user")
			End Get
			Set
				SetPropertyValue("crtd_user", Value)
			End Set
		End Property
		
		<DataBinding(PropertyIndex:=3, StringSize:=10)> _
		Public Property defaddaction() As String
			Get 
				Return GetPropertyValue("defaddaction")
			End Get
			Set
				SetPropertyValue("defaddaction", Value)
			End Set
		End Property
		
		''' <summary>
		''' At 80, this is the widest string field in the record. The other strings are 8, 10 or 30
		''' wide.
		''' </summary>
		<DataBinding(PropertyIndex:=4, StringSize:=80)> _
		Public Property DefFilePath() As String
			Get 
				Return GetPropertyValue("DefFilePath")
			End Get
			Set
				SetPropertyValue("DefFilePath", Value)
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
		''' Index 9 sits between user1 (8) and user2 (10) because the names are ordered as text,
		''' where "user10" sorts before "user2"; for the same reason user9 takes the last slot, 17.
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
		''' Declared Double, so the getter's result is converted to Double; a value that cannot be
		''' converted raises an error when it is read, not at compile time.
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
