''' <summary>
''' Declares the record object xnaactionusr as a subclass of Solomon.Kernel.SolomonDataObject, plus
''' two module-wide instances of it. No property keeps a field of its own: each getter reads and
''' each setter writes through the base class's GetPropertyValue and SetPropertyValue, keyed by a
''' string equal to the property name. The DataBinding attribute on each property gives the position
''' it is bound to, 0 through 18, and string properties add a StringSize width. Positions follow
''' alphabetical name order, so User10 lands between User1 and User2.
''' </summary>
Module sdoXNAACTIONUSR

    ''' <summary>
    ''' Module-level and Public, so every routine in the project shares this one instance, created
    ''' once with the module.
    ''' </summary>
    Public bxnaActionUsr As New xnaactionusr
    ''' <summary>
    ''' A second, independent instance of the same class; writing to one does not change the other.
    ''' </summary>
    Public nxnaactionusr As New xnaactionusr

    Public Class xnaactionusr
        Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' PropertyIndex 0 with a 10-character StringSize; the indexes run unbroken from 0 to 18
        ''' across the class, so inserting a field means renumbering those after it.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(0), StringSize:=CShort(10))> _
        Public Property ActionID() As String
            Get
                ' CType converts whatever GetPropertyValue returns to String; if that is Nothing,
                ' the getter returns Nothing.
                Return CType(Me.GetPropertyValue("ActionID"), String)
            End Get
            Set(ByVal value As String)
                ' The key is a plain string the compiler does not check, so it must stay spelled
                ' exactly as the getter's key.
                Me.SetPropertyValue("ActionID", value)
            End Set
        End Property

        ''' <summary>
        ''' Numeric fields carry no StringSize; only String properties set one.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(1))> _
        Public Property Crtd_Datetime() As Integer
            Get
                ' If GetPropertyValue returned Nothing here, CType would give 0, so an unset value
                ' reads as zero.
                Return CType(Me.GetPropertyValue("Crtd_Datetime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("Crtd_Datetime", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(2), StringSize:=CShort(8))> _
        Public Property Crtd_Prog() As String
            Get
                Return CType(Me.GetPropertyValue("Crtd_Prog"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("Crtd_Prog", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(3), StringSize:=CShort(10))> _
        Public Property Crtd_User() As String
            Get
                Return CType(Me.GetPropertyValue("Crtd_User"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("Crtd_User", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(4))> _
        Public Property LUpd_DateTime() As Integer
            Get
                Return CType(Me.GetPropertyValue("LUpd_DateTime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("LUpd_DateTime", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(5), StringSize:=CShort(8))> _
        Public Property LUpd_Prog() As String
            Get
                Return CType(Me.GetPropertyValue("LUpd_Prog"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("LUpd_Prog", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(6), StringSize:=CShort(10))> _
        Public Property LUpd_User() As String
            Get
                Return CType(Me.GetPropertyValue("LUpd_User"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("LUpd_User", value)
            End Set
        End Property

        ''' <summary>
        ''' Width 1 holds a single character.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(7), StringSize:=CShort(1))> _
        Public Property Status() As String
            Get
                Return CType(Me.GetPropertyValue("Status"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("Status", value)
            End Set
        End Property

        ''' <summary>
        ''' User1 through User4 share width 30, while User7 and User8 are 10 wide.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(8), StringSize:=CShort(30))> _
        Public Property User1() As String
            Get
                Return CType(Me.GetPropertyValue("User1"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User1", value)
            End Set
        End Property

        ''' <summary>
        ''' Index 9 sits between User1 (8) and User2 (10) because positions follow alphabetical text
        ''' order, where "User10" sorts before "User2".
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(9))> _
        Public Property User10() As Integer
            Get
                Return CType(Me.GetPropertyValue("User10"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("User10", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(10), StringSize:=CShort(30))> _
        Public Property User2() As String
            Get
                Return CType(Me.GetPropertyValue("User2"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User2", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(11), StringSize:=CShort(30))> _
        Public Property User3() As String
            Get
                Return CType(Me.GetPropertyValue("User3"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User3", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(12), StringSize:=CShort(30))> _
        Public Property User4() As String
            Get
                Return CType(Me.GetPropertyValue("User4"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User4", value)
            End Set
        End Property

        ''' <summary>
        ''' Double fields User5 and User6 bind at 13 and 14; a Nothing value would convert to 0.0.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(13))> _
        Public Property User5() As Double
            Get
                Return CType(Me.GetPropertyValue("User5"), Double)
            End Get
            Set(ByVal value As Double)
                Me.SetPropertyValue("User5", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(14))> _
        Public Property User6() As Double
            Get
                Return CType(Me.GetPropertyValue("User6"), Double)
            End Get
            Set(ByVal value As Double)
                Me.SetPropertyValue("User6", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(15), StringSize:=CShort(10))> _
        Public Property User7() As String
            Get
                Return CType(Me.GetPropertyValue("User7"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User7", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(16), StringSize:=CShort(10))> _
        Public Property User8() As String
            Get
                Return CType(Me.GetPropertyValue("User8"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("User8", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(17))> _
        Public Property User9() As Integer
            Get
                Return CType(Me.GetPropertyValue("User9"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me.SetPropertyValue("User9", value)
            End Set
        End Property

        ''' <summary>
        ''' UserID is 47 wide, far wider than the 10-character Crtd_User and LUpd_User fields, so a
        ''' value copied from it may not fit those.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=CShort(18), StringSize:=CShort(47))> _
        Public Property UserID() As String
            Get
                Return CType(Me.GetPropertyValue("UserID"), String)
            End Get
            Set(ByVal value As String)
                Me.SetPropertyValue("UserID", value)
            End Set
        End Property

    End Class

End Module
