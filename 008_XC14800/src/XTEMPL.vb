''' <summary>
''' Defines a 29-field record as a Solomon data object, plus two module-wide instances that any code
''' in the project can use directly. Each property's getter fetches the value stored under its own
''' name from the SolomonDataObject base. It then converts that value with CInt, CStr, CDbl or
''' CShort to match the declared type. The setter stores the value back under the same name. The
''' DataBinding attributes number the fields 0 to 28 in alphabetical order of their names and give
''' string widths. XTEMPLD defines TEMPLID, SSYH1 to SSYH10 and USER1 to USER8 with the same types
''' and widths.
''' </summary>
Module ModuleXTEMPLDH
    ''' <summary>
    ''' The two instances are created once, on first use of the module, and every caller shares
    ''' them. Code that fills one and later reads the other sees two independent sets of values.
    ''' </summary>
    Public bXTEMPL As New XTEMPL
    Public nXTEMPL As New XTEMPL

Public Class XTEMPL
    Inherits Solomon.Kernel.SolomonDataObject

    ''' <summary>
    ''' Indices are consecutive from 0 with no gaps. A property added between two existing names in
    ''' alphabetical order would force every later index up by one to keep that order.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=0)>
    Public Property CRTD_DATETIME() As Integer
        Get
            ' CInt of Nothing is 0, so a record whose CRTD_DATETIME was never set reads as 0 here
            ' rather than raising an error.
            Return CInt(MyBase.GetPropertyValue("CRTD_DATETIME"))
        End Get
        Set(ByVal setval As Integer)
            ' The literal "CRTD_DATETIME" must match the getter's literal exactly. The base is
            ' addressed by this string, not by the property, so a mismatch would split reads and
            ' writes onto different keys.
            MyBase.SetPropertyValue("CRTD_DATETIME", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=8)>
    Public Property CRTD_PROG() As String
        Get
            Return CStr(MyBase.GetPropertyValue("CRTD_PROG"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("CRTD_PROG", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=10)>
    Public Property CRTD_USER() As String
        Get
            Return CStr(MyBase.GetPropertyValue("CRTD_USER"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("CRTD_USER", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=3)>
    Public Property LUPD_DATETIME() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("LUPD_DATETIME"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("LUPD_DATETIME", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=8)>
    Public Property LUPD_PROG() As String
        Get
            Return CStr(MyBase.GetPropertyValue("LUPD_PROG"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("LUPD_PROG", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=5, StringSize:=10)>
    Public Property LUPD_USER() As String
        Get
            Return CStr(MyBase.GetPropertyValue("LUPD_USER"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("LUPD_USER", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=30)>
    Public Property SSYH1() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH1"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH1", setval)
        End Set
    End Property
    ''' <summary>
    ''' SSYH10 follows SSYH1 at index 7 because "SSYH10" sorts before "SSYH2". The same sorting puts
    ''' USER1 to USER8 after the TEMPL fields.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=7)>
    Public Property SSYH10() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("SSYH10"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("SSYH10", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=30)>
    Public Property SSYH2() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH2"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH2", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=30)>
    Public Property SSYH3() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH3"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH3", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=10, StringSize:=30)>
    Public Property SSYH4() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH4"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH4", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=11)>
    Public Property SSYH5() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("SSYH5"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("SSYH5", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=12)>
    Public Property SSYH6() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("SSYH6"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("SSYH6", setval)
        End Set
    End Property
    ''' <summary>
    ''' SSYH7 and SSYH8 are Int16, not Integer, so their values must fit in -32768 to 32767.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=13)>
    Public Property SSYH7() As Int16
        Get
            ' CShort throws OverflowException when the stored value is outside the Int16 range.
            ' For example, a stored 40000 fails here instead of wrapping, while a stored Nothing
            ' reads as 0.
            Return CShort(MyBase.GetPropertyValue("SSYH7"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("SSYH7", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=14)>
    Public Property SSYH8() As Int16
        Get
            Return CShort(MyBase.GetPropertyValue("SSYH8"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("SSYH8", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=15)>
    Public Property SSYH9() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("SSYH9"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("SSYH9", setval)
        End Set
    End Property
    ''' <summary>
    ''' TEMPLDESC declares width 30, the same as SSYH1 to SSYH4 and USER1 to USER2.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=16, StringSize:=30)>
    Public Property TEMPLDESC() As String
        Get
            Return CStr(MyBase.GetPropertyValue("TEMPLDESC"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("TEMPLDESC", setval)
        End Set
    End Property
    ''' <summary>
    ''' TEMPLID declares width 10, matching TEMPLID in XTEMPLD. A value taken from one record
    ''' therefore has the same declared width when placed in the other.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=17, StringSize:=10)>
    Public Property TEMPLID() As String
        Get
            ' CStr leaves a Nothing stored value as Nothing, so an unset TEMPLID can read back as
            ' Nothing rather than an empty string.
            Return CStr(MyBase.GetPropertyValue("TEMPLID"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("TEMPLID", setval)
        End Set
    End Property
    ''' <summary>
    ''' TEMPLPATH has the largest declared width here, 120, four times the 30 used by the other long
    ''' strings.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=120)>
    Public Property TEMPLPATH() As String
        Get
            Return CStr(MyBase.GetPropertyValue("TEMPLPATH"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("TEMPLPATH", setval)
        End Set
    End Property
    ''' <summary>
    ''' TEMPLTARGET and TEMPLTYPE both declare width 2, the narrowest strings in the record.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=19, StringSize:=2)>
    Public Property TEMPLTARGET() As String
        Get
            Return CStr(MyBase.GetPropertyValue("TEMPLTARGET"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("TEMPLTARGET", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=20, StringSize:=2)>
    Public Property TEMPLTYPE() As String
        Get
            Return CStr(MyBase.GetPropertyValue("TEMPLTYPE"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("TEMPLTYPE", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=21, StringSize:=30)>
    Public Property USER1() As String
        Get
            Return CStr(MyBase.GetPropertyValue("USER1"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("USER1", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=22, StringSize:=30)>
    Public Property USER2() As String
        Get
            Return CStr(MyBase.GetPropertyValue("USER2"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("USER2", setval)
        End Set
    End Property
    ''' <summary>
    ''' USER3 and USER4 are Double, so CDbl returns whatever numeric value the base stores, with
    ''' Nothing read as 0.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=23)>
    Public Property USER3() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("USER3"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("USER3", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=24)>
    Public Property USER4() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("USER4"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("USER4", setval)
        End Set
    End Property
    ''' <summary>
    ''' USER5 and USER6 are Int16 like SSYH7 and SSYH8, and share the same CShort overflow behaviour
    ''' on out-of-range stored values.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=25)> _
    Public Property USER5 As Int16
        Get
            Return CShort(MyBase.GetPropertyValue("USER5"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("USER5", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=26)>
    Public Property USER6() As Int16
        Get
            Return CShort(MyBase.GetPropertyValue("USER6"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("USER6", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=27)>
    Public Property USER7() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("USER7"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("USER7", setval)
        End Set
    End Property
    ''' <summary>
    ''' USER8 takes the last index, 28, so the record's field count is 29.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=28)>
    Public Property USER8() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("USER8"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("USER8", setval)
        End Set
    End Property
End Class
End Module
