''' <summary>
''' Defines a 27-field record as a Solomon data object, plus two module-wide instances reachable
''' from anywhere in the project. Each getter reads the value stored under the property's own name
''' from the SolomonDataObject base and converts it to the declared type. Each setter writes the
''' value back under that name. Like XTEMPL, it carries TEMPLID and the SSYH1 to SSYH10 and USER1 to
''' USER8 fields with identical types and widths. It adds BOOKMARK and DATAFIELD and omits XTEMPL's
''' other TEMPL fields. Its indices run 0 to 26 in alphabetical name order.
''' </summary>
Module ModuleXTEMPLDDH
    ''' <summary>
    ''' Both instances exist once for the whole program and are created on first use of the module.
    ''' They do not share values with each other or with the XTEMPL instances.
    ''' </summary>
    Public bXTEMPLD As New XTEMPLD
    Public nXTEMPLD As New XTEMPLD

Public Class XTEMPLD
    Inherits Solomon.Kernel.SolomonDataObject

    ''' <summary>
    ''' BOOKMARK sorts first, so it takes index 0 and pushes every other field one or more places
    ''' past its position in XTEMPL. For example, CRTD_DATETIME is index 1 here but 0 in XTEMPL.
    ''' Copying between the two records must therefore go by name, not by index.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=15)> _
    Public Property BOOKMARK() As String
        Get
            Return CStr(MyBase.GetPropertyValue("BOOKMARK"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("BOOKMARK", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=1)> _
    Public Property CRTD_DATETIME() As Integer
        Get
            ' When the base holds Nothing for this key, CInt returns 0, so a fresh record reads
            ' CRTD_DATETIME as zero.
            Return CInt(MyBase.GetPropertyValue("CRTD_DATETIME"))
        End Get
        Set(ByVal setval As Integer)
            ' The key string must stay identical in getter and setter. Renaming the property
            ' without updating both literals would leave the accessors reading and writing
            ' different stored entries.
            MyBase.SetPropertyValue("CRTD_DATETIME", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=8)> _
    Public Property CRTD_PROG() As String
        Get
            Return CStr(MyBase.GetPropertyValue("CRTD_PROG"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("CRTD_PROG", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=10)> _
    Public Property CRTD_USER() As String
        Get
            Return CStr(MyBase.GetPropertyValue("CRTD_USER"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("CRTD_USER", setval)
        End Set
    End Property
    ''' <summary>
    ''' DATAFIELD declares width 30 and takes index 4. Because of it, the LUPD fields sit at 5 to 7
    ''' here instead of 3 to 5 as in XTEMPL.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=30)> _
    Public Property DATAFIELD() As String
        Get
            Return CStr(MyBase.GetPropertyValue("DATAFIELD"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("DATAFIELD", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=5)> _
    Public Property LUPD_DATETIME() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("LUPD_DATETIME"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("LUPD_DATETIME", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=8)> _
    Public Property LUPD_PROG() As String
        Get
            Return CStr(MyBase.GetPropertyValue("LUPD_PROG"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("LUPD_PROG", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=10)> _
    Public Property LUPD_USER() As String
        Get
            Return CStr(MyBase.GetPropertyValue("LUPD_USER"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("LUPD_USER", setval)
        End Set
    End Property
    ''' <summary>
    ''' SSYH1 is index 8 here against 6 in XTEMPL, a shift of two from BOOKMARK and DATAFIELD. The
    ''' SSYH group keeps the same internal order, with SSYH10 right after SSYH1.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=30)> _
    Public Property SSYH1() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH1"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH1", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=9)> _
    Public Property SSYH10() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("SSYH10"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("SSYH10", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=10, StringSize:=30)> _
    Public Property SSYH2() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH2"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH2", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=11, StringSize:=30)> _
    Public Property SSYH3() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH3"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH3", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=12, StringSize:=30)> _
    Public Property SSYH4() As String
        Get
            Return CStr(MyBase.GetPropertyValue("SSYH4"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("SSYH4", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=13)> _
    Public Property SSYH5() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("SSYH5"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("SSYH5", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=14)> _
    Public Property SSYH6() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("SSYH6"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("SSYH6", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=15)> _
    Public Property SSYH7() As Int16
        Get
            ' CShort raises OverflowException if the stored value falls outside -32768 to 32767.
            ' For example, a stored 50000 fails on read rather than being truncated.
            Return CShort(MyBase.GetPropertyValue("SSYH7"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("SSYH7", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=16)> _
    Public Property SSYH8() As Int16
        Get
            Return CShort(MyBase.GetPropertyValue("SSYH8"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("SSYH8", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=17)> _
    Public Property SSYH9() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("SSYH9"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("SSYH9", setval)
        End Set
    End Property
    ''' <summary>
    ''' TEMPLID is index 18 here and 17 in XTEMPL, but both declare width 10.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=10)> _
    Public Property TEMPLID() As String
        Get
            ' CStr returns Nothing for a Nothing stored value, so an unset TEMPLID may compare
            ' unequal to an empty string.
            Return CStr(MyBase.GetPropertyValue("TEMPLID"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("TEMPLID", setval)
        End Set
    End Property
    ''' <summary>
    ''' USER1 is index 19 here but 21 in XTEMPL, because XTEMPLD has no TEMPLDESC, TEMPLPATH,
    ''' TEMPLTARGET or TEMPLTYPE between TEMPLID and the USER fields.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=19, StringSize:=30)> _
    Public Property USER1() As String
        Get
            Return CStr(MyBase.GetPropertyValue("USER1"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("USER1", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=20, StringSize:=30)> _
    Public Property USER2() As String
        Get
            Return CStr(MyBase.GetPropertyValue("USER2"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("USER2", setval)
        End Set
    End Property
    ''' <summary>
    ''' USER3 and USER4 are Double, so CDbl reads any stored numeric value and treats Nothing as 0.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=21)> _
    Public Property USER3() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("USER3"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("USER3", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=22)> _
    Public Property USER4() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("USER4"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("USER4", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=23)> _
    Public Property USER5() As Int16
        Get
            ' USER5 and USER6 are Int16, so reading them is subject to the same CShort range check
            ' as SSYH7 and SSYH8.
            Return CShort(MyBase.GetPropertyValue("USER5"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("USER5", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=24)> _
    Public Property USER6() As Int16
        Get
            Return CShort(MyBase.GetPropertyValue("USER6"))
        End Get
        Set(ByVal setval As Int16)
            MyBase.SetPropertyValue("USER6", setval)
        End Set
    End Property
    <Solomon.Kernel.DataBinding(PropertyIndex:=25)> _
    Public Property USER7() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("USER7"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("USER7", setval)
        End Set
    End Property
    ''' <summary>
    ''' USER8 takes the final index, 26, making 27 fields in all. Adding a property that sorts after
    ''' it would simply take index 27.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=26)> _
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
