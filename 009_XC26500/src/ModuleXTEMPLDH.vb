' Declares a second record class in the same pattern as XTEMPLD, with 29 properties indexed 0 to
' 28, plus two shared module-level instances, nXTEMPL and bXTEMPL. Each property reaches its value
' through the SolomonDataObject base by passing its own name as the key to GetPropertyValue or
' SetPropertyValue, and each getter converts the returned Object with CType. This class has no
' BOOKMARK or DATAFIELD and adds TEMPLDESC, TEMPLPATH, TEMPLTARGET and TEMPLTYPE. As a result, the
' same property name has a different index in each class; SSYH1, for example, is 6 here and 8 in
' XTEMPLD.
Imports Solomon.Kernel
Imports Solomon.Kernel.Controls

Module ModuleXTEMPLDH

	''' <summary>
	''' Both are constructed when the module is first used, so neither is Nothing until reassigned;
	''' they are separate objects of the same class.
	''' </summary>
	Public nXTEMPL as new XTEMPL()
	Public bXTEMPL as new XTEMPL()

	''' <summary>
	''' No fields of its own; all state is held by the base class and reached by the string keys
	''' below.
	''' </summary>
	Public Class XTEMPL
		Inherits Solomon.Kernel.SolomonDataObject

#Region "Properties"
		''' <summary>
		''' Index 0 here against 1 in XTEMPLD, because no BOOKMARK precedes it in name order.
		''' </summary>
		<DataBinding(PropertyIndex:=0)> _
		Public Property CRTD_DATETIME As Int32
			Get 
				' If the stored value is Nothing, CType yields 0 for this Int32, so an absent
				' value and a stored zero read the same.
				Return CType(GetPropertyValue("CRTD_DATETIME"), Int32)
			End Get
			Set 
				' The setter's key must equal the getter's, since both address the same stored
				' value by that string.
				SetPropertyValue("CRTD_DATETIME", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=1, StringSize:=8)> _
		Public Property CRTD_PROG As String
			Get 
				Return CType(GetPropertyValue("CRTD_PROG"), String)
			End Get
			Set 
				SetPropertyValue("CRTD_PROG", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=2, StringSize:=10)> _
		Public Property CRTD_USER As String
			Get 
				Return CType(GetPropertyValue("CRTD_USER"), String)
			End Get
			Set 
				SetPropertyValue("CRTD_USER", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=3)> _
		Public Property LUPD_DATETIME As Int32
			Get 
				Return CType(GetPropertyValue("LUPD_DATETIME"), Int32)
			End Get
			Set 
				SetPropertyValue("LUPD_DATETIME", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=4, StringSize:=8)> _
		Public Property LUPD_PROG As String
			Get 
				Return CType(GetPropertyValue("LUPD_PROG"), String)
			End Get
			Set 
				SetPropertyValue("LUPD_PROG", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=5, StringSize:=10)> _
		Public Property LUPD_USER As String
			Get 
				Return CType(GetPropertyValue("LUPD_USER"), String)
			End Get
			Set 
				SetPropertyValue("LUPD_USER", value)
			End Set
		End Property
		''' <summary>
		''' SSYH1 is at index 6, and the text ordering of names puts SSYH10 directly after it at 7,
		''' ahead of SSYH2.
		''' </summary>
		<DataBinding(PropertyIndex:=6, StringSize:=30)> _
		Public Property SSYH1 As String
			Get 
				Return CType(GetPropertyValue("SSYH1"), String)
			End Get
			Set 
				SetPropertyValue("SSYH1", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=7)> _
		Public Property SSYH10 As Int32
			Get 
				Return CType(GetPropertyValue("SSYH10"), Int32)
			End Get
			Set 
				SetPropertyValue("SSYH10", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=8, StringSize:=30)> _
		Public Property SSYH2 As String
			Get 
				Return CType(GetPropertyValue("SSYH2"), String)
			End Get
			Set 
				SetPropertyValue("SSYH2", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=9, StringSize:=30)> _
		Public Property SSYH3 As String
			Get 
				Return CType(GetPropertyValue("SSYH3"), String)
			End Get
			Set 
				SetPropertyValue("SSYH3", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=10, StringSize:=30)> _
		Public Property SSYH4 As String
			Get 
				Return CType(GetPropertyValue("SSYH4"), String)
			End Get
			Set 
				SetPropertyValue("SSYH4", value)
			End Set
		End Property
		''' <summary>
		''' SSYH5 and SSYH6 are Double; a Nothing value reads back as 0.0, as in the other numeric
		''' getters.
		''' </summary>
		<DataBinding(PropertyIndex:=11)> _
		Public Property SSYH5 As Double
			Get 
				Return CType(GetPropertyValue("SSYH5"), Double)
			End Get
			Set 
				SetPropertyValue("SSYH5", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=12)> _
		Public Property SSYH6 As Double
			Get 
				Return CType(GetPropertyValue("SSYH6"), Double)
			End Get
			Set 
				SetPropertyValue("SSYH6", value)
			End Set
		End Property
		''' <summary>
		''' Int16, like SSYH8, USER5 and USER6, so values are limited to -32768 through 32767 before
		''' they reach the setter.
		''' </summary>
		<DataBinding(PropertyIndex:=13)> _
		Public Property SSYH7 As Int16
			Get 
				Return CType(GetPropertyValue("SSYH7"), Int16)
			End Get
			Set 
				SetPropertyValue("SSYH7", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=14)> _
		Public Property SSYH8 As Int16
			Get 
				Return CType(GetPropertyValue("SSYH8"), Int16)
			End Get
			Set 
				SetPropertyValue("SSYH8", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=15)> _
		Public Property SSYH9 As Int32
			Get 
				Return CType(GetPropertyValue("SSYH9"), Int32)
			End Get
			Set 
				SetPropertyValue("SSYH9", value)
			End Set
		End Property
		''' <summary>
		''' Index 16 is the first of the properties absent from XTEMPLD; it falls here because names
		''' beginning with T sort after the SSYH group.
		''' </summary>
		<DataBinding(PropertyIndex:=16, StringSize:=30)> _
		Public Property TEMPLDESC As String
			Get 
				Return CType(GetPropertyValue("TEMPLDESC"), String)
			End Get
			Set 
				SetPropertyValue("TEMPLDESC", value)
			End Set
		End Property
		''' <summary>
		''' Same name and StringSize of 10 as TEMPLID in XTEMPLD, so values moved between the two
		''' classes share the same declared length.
		''' </summary>
		<DataBinding(PropertyIndex:=17, StringSize:=10)> _
		Public Property TEMPLID As String
			Get 
				Return CType(GetPropertyValue("TEMPLID"), String)
			End Get
			Set 
				SetPropertyValue("TEMPLID", value)
			End Set
		End Property
		''' <summary>
		''' StringSize 120 is the largest declared string length in either class, four times the 30
		''' used for the general text fields.
		''' </summary>
		<DataBinding(PropertyIndex:=18, StringSize:=120)> _
		Public Property TEMPLPATH As String
			Get 
				Return CType(GetPropertyValue("TEMPLPATH"), String)
			End Get
			Set 
				SetPropertyValue("TEMPLPATH", value)
			End Set
		End Property
		''' <summary>
		''' Two-character StringSize, the same as TEMPLTYPE just below.
		''' </summary>
		<DataBinding(PropertyIndex:=19, StringSize:=2)> _
		Public Property TEMPLTARGET As String
			Get 
				Return CType(GetPropertyValue("TEMPLTARGET"), String)
			End Get
			Set 
				SetPropertyValue("TEMPLTARGET", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=20, StringSize:=2)> _
		Public Property TEMPLTYPE As String
			Get 
				Return CType(GetPropertyValue("TEMPLTYPE"), String)
			End Get
			Set 
				SetPropertyValue("TEMPLTYPE", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=21, StringSize:=30)> _
		Public Property USER1 As String
			Get 
				Return CType(GetPropertyValue("USER1"), String)
			End Get
			Set 
				SetPropertyValue("USER1", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=22, StringSize:=30)> _
		Public Property USER2 As String
			Get 
				Return CType(GetPropertyValue("USER2"), String)
			End Get
			Set 
				SetPropertyValue("USER2", value)
			End Set
		End Property
		''' <summary>
		''' USER3 through USER8 repeat the XTEMPLD types exactly, Double, Int16 and Int32 in pairs,
		''' only at indices two higher.
		''' </summary>
		<DataBinding(PropertyIndex:=23)> _
		Public Property USER3 As Double
			Get 
				Return CType(GetPropertyValue("USER3"), Double)
			End Get
			Set 
				SetPropertyValue("USER3", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=24)> _
		Public Property USER4 As Double
			Get 
				Return CType(GetPropertyValue("USER4"), Double)
			End Get
			Set 
				SetPropertyValue("USER4", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=25)> _
		Public Property USER5 As Int16
			Get 
				Return CType(GetPropertyValue("USER5"), Int16)
			End Get
			Set 
				SetPropertyValue("USER5", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=26)> _
		Public Property USER6 As Int16
			Get 
				Return CType(GetPropertyValue("USER6"), Int16)
			End Get
			Set 
				SetPropertyValue("USER6", value)
			End Set
		End Property
		<DataBinding(PropertyIndex:=27)> _
		Public Property USER7 As Int32
			Get 
				Return CType(GetPropertyValue("USER7"), Int32)
			End Get
			Set 
				SetPropertyValue("USER7", value)
			End Set
		End Property
		''' <summary>
		''' Final index is 28, giving 29 bound properties: two more than XTEMPLD, since four are
		''' added and two dropped.
		''' </summary>
		<DataBinding(PropertyIndex:=28)> _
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
