' Defines a typed record class with 27 properties and two module-level instances of it that the
' whole program shares. Each property stores its value in the SolomonDataObject base class, using
' the property's own name as a string key. The DataBinding attribute on each property gives it a
' PropertyIndex from 0 to 26 in declaration order, and string properties also carry a StringSize.
' Callers work with nXTEMPLD and bXTEMPLD directly; nothing in this module fills or copies them.
Imports Solomon.Kernel
Imports Solomon.Kernel.Controls

Module ModuleXTEMPLDDH

	''' <summary>
	''' Both are created with New when the module is first used, so neither is Nothing unless
	''' reassigned; they are two distinct objects of the same class.
	''' </summary>
	Public nXTEMPLD as new XTEMPLD()
	Public bXTEMPLD as new XTEMPLD()

	''' <summary>
	''' Declares no fields of its own; all state lives in the base class and is reached through
	''' GetPropertyValue and SetPropertyValue.
	''' </summary>
	Public Class XTEMPLD
		Inherits Solomon.Kernel.SolomonDataObject

#Region "Properties"
		''' <summary>
		''' Index 0 with StringSize 15; indices follow the names in text order, and BOOKMARK sorts
		''' first.
		''' </summary>
		<DataBinding(PropertyIndex:=0, StringSize:=15)> _
		Public Property BOOKMARK As String
			Get 
				' CType converts the Object returned for this key. A Nothing result stays Nothing
				' for this String; for the numeric properties below it becomes 0.
				Return CType(GetPropertyValue("BOOKMARK"), String)
			End Get
			Set 
				' The key must match the getter's key character for character, or a value written
				' here would not be the one read back.
				SetPropertyValue("BOOKMARK", value)
			End Set
		End Property
		''' <summary>
		''' Numeric properties carry only a PropertyIndex and no StringSize.
		''' </summary>
		<DataBinding(PropertyIndex:=1)> _
		Public Property CRTD_DATETIME As Int32
			Get 
				' If the stored value is Nothing, this Int32 reads as 0, the same as a stored
				' zero.
				Return CType(GetPropertyValue("CRTD_DATETIME"), Int32)
			End Get
			Set 
				SetPropertyValue("CRTD_DATETIME", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=2, StringSize:=8)> _
		Public Property CRTD_PROG As String
			Get 
				Return CType(GetPropertyValue("CRTD_PROG"), String)
			End Get
			Set 
				SetPropertyValue("CRTD_PROG", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=3, StringSize:=10)> _
		Public Property CRTD_USER As String
			Get 
				Return CType(GetPropertyValue("CRTD_USER"), String)
			End Get
			Set 
				SetPropertyValue("CRTD_USER", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=4, StringSize:=30)> _
		Public Property DATAFIELD As String
			Get 
				Return CType(GetPropertyValue("DATAFIELD"), String)
			End Get
			Set 
				SetPropertyValue("DATAFIELD", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=5)> _
		Public Property LUPD_DATETIME As Int32
			Get 
				Return CType(GetPropertyValue("LUPD_DATETIME"), Int32)
			End Get
			Set 
				SetPropertyValue("LUPD_DATETIME", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=6, StringSize:=8)> _
		Public Property LUPD_PROG As String
			Get 
				Return CType(GetPropertyValue("LUPD_PROG"), String)
			End Get
			Set 
				SetPropertyValue("LUPD_PROG", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=7, StringSize:=10)> _
		Public Property LUPD_USER As String
			Get 
				Return CType(GetPropertyValue("LUPD_USER"), String)
			End Get
			Set 
				SetPropertyValue("LUPD_USER", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=8, StringSize:=30)> _
		Public Property SSYH1 As String
			Get 
				Return CType(GetPropertyValue("SSYH1"), String)
			End Get
			Set 
				SetPropertyValue("SSYH1", value)
			End Set
		End Property
		''' <summary>
		''' Index 9 falls between SSYH1 and SSYH2 because the names are ordered as text, where
		''' "SSYH10" sorts before "SSYH2"; for the same reason SSYH9 lands last in the group at
		''' index 17.
		''' </summary>
		<DataBinding(PropertyIndex:=9)> _
		Public Property SSYH10 As Int32
			Get 
				Return CType(GetPropertyValue("SSYH10"), Int32)
			End Get
			Set 
				SetPropertyValue("SSYH10", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=10, StringSize:=30)> _
		Public Property SSYH2 As String
			Get 
				Return CType(GetPropertyValue("SSYH2"), String)
			End Get
			Set 
				SetPropertyValue("SSYH2", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=11, StringSize:=30)> _
		Public Property SSYH3 As String
			Get 
				Return CType(GetPropertyValue("SSYH3"), String)
			End Get
			Set 
				SetPropertyValue("SSYH3", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=12, StringSize:=30)> _
		Public Property SSYH4 As String
			Get 
				Return CType(GetPropertyValue("SSYH4"), String)
			End Get
			Set 
				SetPropertyValue("SSYH4", value)
			End Set
		End Property
		''' <summary>
		''' SSYH5 and SSYH6 are Double, like USER3 and USER4; a Nothing value reads back as 0.0.
		''' </summary>
		<DataBinding(PropertyIndex:=13)> _
		Public Property SSYH5 As Double
			Get 
				Return CType(GetPropertyValue("SSYH5"), Double)
			End Get
			Set 
				SetPropertyValue("SSYH5", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=14)> _
		Public Property SSYH6 As Double
			Get 
				Return CType(GetPropertyValue("SSYH6"), Double)
			End Get
			Set 
				SetPropertyValue("SSYH6", value)
			End Set
		End Property
		''' <summary>
		''' Int16 here and in SSYH8, USER5 and USER6, so these hold only -32768 to 32767; a larger
		''' number fails when the caller converts it, before the setter runs.
		''' </summary>
		<DataBinding(PropertyIndex:=15)> _
		Public Property SSYH7 As Int16
			Get 
				Return CType(GetPropertyValue("SSYH7"), Int16)
			End Get
			Set 
				SetPropertyValue("SSYH7", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=16)> _
		Public Property SSYH8 As Int16
			Get 
				Return CType(GetPropertyValue("SSYH8"), Int16)
			End Get
			Set 
				SetPropertyValue("SSYH8", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=17)> _
		Public Property SSYH9 As Int32
			Get 
				Return CType(GetPropertyValue("SSYH9"), Int32)
			End Get
			Set 
				SetPropertyValue("SSYH9", value)
			End Set
		End Property
		''' <summary>
		''' StringSize 10, the same name and size as TEMPLID on the XTEMPL class.
		''' </summary>
		<DataBinding(PropertyIndex:=18, StringSize:=10)> _
		Public Property TEMPLID As String
			Get 
				Return CType(GetPropertyValue("TEMPLID"), String)
			End Get
			Set 
				SetPropertyValue("TEMPLID", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=19, StringSize:=30)> _
		Public Property USER1 As String
			Get 
				Return CType(GetPropertyValue("USER1"), String)
			End Get
			Set 
				SetPropertyValue("USER1", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=20, StringSize:=30)> _
		Public Property USER2 As String
			Get 
				Return CType(GetPropertyValue("USER2"), String)
			End Get
			Set 
				SetPropertyValue("USER2", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=21)> _
		Public Property USER3 As Double
			Get 
				Return CType(GetPropertyValue("USER3"), Double)
			End Get
			Set 
				SetPropertyValue("USER3", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=22)> _
		Public Property USER4 As Double
			Get 
				Return CType(GetPropertyValue("USER4"), Double)
			End Get
			Set 
				SetPropertyValue("USER4", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=23)> _
		Public Property USER5 As Int16
			Get 
				Return CType(GetPropertyValue("USER5"), Int16)
			End Get
			Set 
				SetPropertyValue("USER5", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=24)> _
		Public Property USER6 As Int16
			Get 
				Return CType(GetPropertyValue("USER6"), Int16)
			End Get
			Set 
				SetPropertyValue("USER6", value)
			End Set
		End Property
		''' <summary>
		''' USER7 and USER8 are Int32, like CRTD_DATETIME and SSYH9.
		''' </summary>
		<DataBinding(PropertyIndex:=25)> _
		Public Property USER7 As Int32
			Get 
				Return CType(GetPropertyValue("USER7"), Int32)
			End Get
			Set 
				SetPropertyValue("USER7", value)
			End Set
		End Property
		''' <summary>
		''' Last index is 26, so this class binds 27 values in total.
		''' </summary>
		<DataBinding(PropertyIndex:=26)> _
		Public Property USER8 As Int32
			Get 
				Return CType(GetPropertyValue("USER8"), Int32)
			End Get
			Set 
				SetPropertyValue("USER8", value)
			End Set
		End Property
#End Region
	End Class

End Module
