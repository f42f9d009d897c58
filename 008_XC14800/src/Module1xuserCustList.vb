''' <summary>
''' Defines a 19-field record as a Solomon data object, plus two module-wide instances of it that
''' any code in the project can reach without qualification. Every property is a thin wrapper around
''' the base. The getter asks the SolomonDataObject base for the value stored under the property's
''' own name, then converts it with CInt or CStr. The setter hands the value back under that same
''' name. The DataBinding attribute on each property gives a position and, for strings, a declared
''' width. The positions run 0 to 18 in the alphabetical order of the names.
''' </summary>
Module Module1xuserCustList
''' <summary>
''' Both instances are created once, when the module is first used, and every caller shares them.
''' They are separate objects, so writing a field on one leaves the same field on the other
''' unchanged.
''' </summary>
Public bxusercustlist As New XUSERCUSTLIST
Public nxusercustlist As New XUSERCUSTLIST
Public Class XUSERCUSTLIST
    Inherits Solomon.Kernel.SolomonDataObject

    ''' <summary>
    ''' The getter and setter both use the literal key "crtd_datetime". If the property is renamed,
    ''' both literals must change together, or the two accessors stop addressing the same stored
    ''' value.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=0)>
    Public Property crtd_datetime() As Integer
        Get
            ' If the base returns Nothing for this key, CInt yields 0 instead of throwing, so an
            ' unset Integer field reads back as zero.
            Return CInt(MyBase.GetPropertyValue("crtd_datetime"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("crtd_datetime", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=8)>
    Public Property crtd_prog() As String
        Get
            Return CStr(MyBase.GetPropertyValue("crtd_prog"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("crtd_prog", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=10)>
    Public Property crtd_user() As String
        Get
            Return CStr(MyBase.GetPropertyValue("crtd_user"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("crtd_user", setval)
        End Set
    End Property

    ''' <summary>
    ''' custid declares width 15, while custname and the user1 to user4 strings declare 30. Changing
    ''' a width here changes only the attribute value handed to the binding layer; the String type
    ''' itself imposes no length.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=15)>
    Public Property custid() As String
        Get
            ' CStr passes Nothing through unchanged, so an unset string field can come back as
            ' Nothing rather than an empty string. Callers comparing it with "" should allow for
            ' both.
            Return CStr(MyBase.GetPropertyValue("custid"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("custid", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=30)>
    Public Property custname() As String
        Get
            Return CStr(MyBase.GetPropertyValue("custname"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("custname", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=5)>
    Public Property lupd_datetime() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("lupd_datetime"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("lupd_datetime", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=8)>
    Public Property lupd_prog() As String
        Get
            Return CStr(MyBase.GetPropertyValue("lupd_prog"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("lupd_prog", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=10)>
    Public Property lupd_user() As String
        Get
            Return CStr(MyBase.GetPropertyValue("lupd_user"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("lupd_user", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=30)>
    Public Property user1() As String
        Get
            Return CStr(MyBase.GetPropertyValue("user1"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("user1", setval)
        End Set
    End Property

    ''' <summary>
    ''' user10 sits at index 9, between user1 and user2, because the indices follow the alphabetical
    ''' order of the names, where "user10" sorts before "user2". Inserting a new property in the
    ''' middle would shift every later index by one.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=9)>
    Public Property user10() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("user10"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("user10", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=10, StringSize:=30)>
    Public Property user2() As String
        Get
            Return CStr(MyBase.GetPropertyValue("user2"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("user2", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=11, StringSize:=30)>
    Public Property user3() As String
        Get
            Return CStr(MyBase.GetPropertyValue("user3"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("user3", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=12, StringSize:=30)>
    Public Property user4() As String
        Get
            Return CStr(MyBase.GetPropertyValue("user4"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("user4", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=13)>
    Public Property user5() As Double
        Get
            ' user5 and user6 are Double, so CDbl turns any numeric value the base holds into a
            ' Double, and a Nothing reads back as 0.
            Return CDbl(MyBase.GetPropertyValue("user5"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("user5", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=14)>
    Public Property user6() As Double
        Get
            Return CDbl(MyBase.GetPropertyValue("user6"))
        End Get
        Set(ByVal setval As Double)
            MyBase.SetPropertyValue("user6", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=10)>
    Public Property user7() As String
        Get
            Return CStr(MyBase.GetPropertyValue("user7"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("user7", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=16, StringSize:=10)>
    Public Property user8() As String
        Get
            Return CStr(MyBase.GetPropertyValue("user8"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("user8", setval)
        End Set
    End Property

    <Solomon.Kernel.DataBinding(PropertyIndex:=17)>
    Public Property user9() As Integer
        Get
            Return CInt(MyBase.GetPropertyValue("user9"))
        End Get
        Set(ByVal setval As Integer)
            MyBase.SetPropertyValue("user9", setval)
        End Set
    End Property

    ''' <summary>
    ''' userid has the largest declared width, 47, and takes the last index, 18.
    ''' </summary>
    <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=47)>
    Public Property userid() As String
        Get
            Return CStr(MyBase.GetPropertyValue("userid"))
        End Get
        Set(ByVal setval As String)
            MyBase.SetPropertyValue("userid", setval)
        End Set
    End Property
End Class
End Module
