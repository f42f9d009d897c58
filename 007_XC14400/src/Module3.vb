' Defines XARCOLPALSETUP, a SolomonDataObject record of eighteen properties, together with two
' module-level instances, bxarcolpalsetup and nxarcolpalsetup. Each property reads and writes its
' value by passing its own name to GetPropertyValue or SetPropertyValue, and converts on read with
' CStr, CInt or CDbl. DataBinding attributes number the properties 0 to 17 in declaration order
' and give the string widths. Apart from defaddaction and DefFilePath, the fields repeat the stamp
' and user fields of XACTION with the same types and widths, but at different indices.
Imports Solomon.Kernel

Module Module3

    ''' <summary>
    ''' As New gives each of the two names its own XARCOLPALSETUP, so changing one instance leaves
    ''' the other unchanged.
    ''' </summary>
    Public bxarcolpalsetup, nxarcolpalsetup As New XARCOLPALSETUP

    Public Class XARCOLPALSETUP
        Inherits SolomonDataObject

        ''' <summary>
        ''' The creation stamps open the record at index 0 because there are no leading descriptive
        ''' fields, unlike XACTION, where they start at 4.
        ''' </summary>
        <DataBinding(PropertyIndex:=0)> Public Property crtd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("crtd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("crtd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1, StringSize:=8)> Public Property crtd_prog() As String
            Get
                Return CStr(GetPropertyValue("crtd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2, StringSize:=10)> Public Property crtd_user() As String
            Get
                Return CStr(GetPropertyValue("crtd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' defaddaction is 10 characters wide, the same width as XACTION.actionid.
        ''' </summary>
        <DataBinding(PropertyIndex:=3, StringSize:=10)> Public Property defaddaction() As String
            Get
                Return CStr(GetPropertyValue("defaddaction"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("defaddaction", Value)
            End Set
        End Property

        ''' <summary>
        ''' At 80 characters, DefFilePath is the widest field in this record, and it is the only
        ''' mixed-case name, which its key strings repeat exactly.
        ''' </summary>
        <DataBinding(PropertyIndex:=4, StringSize:=80)> Public Property DefFilePath() As String
            Get
                Return CStr(GetPropertyValue("DefFilePath"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("DefFilePath", Value)
            End Set
        End Property

        ''' <summary>
        ''' The last-update stamps mirror the creation stamps at indices 0 to 2: an Integer, then 8
        ''' and 10 characters.
        ''' </summary>
        <DataBinding(PropertyIndex:=5)> Public Property lupd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("lupd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("lupd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=8)> Public Property lupd_prog() As String
            Get
                Return CStr(GetPropertyValue("lupd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=7, StringSize:=10)> Public Property lupd_user() As String
            Get
                Return CStr(GetPropertyValue("lupd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' The user fields follow text order of their names, so user10 lands at index 9, between
        ''' user1 at 8 and user2 at 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=8, StringSize:=30)> Public Property user1() As String
            Get
                Return CStr(GetPropertyValue("user1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9)> Public Property user10() As Integer
            Get
                Return CInt(GetPropertyValue("user10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=30)> Public Property user2() As String
            Get
                Return CStr(GetPropertyValue("user2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=30)> Public Property user3() As String
            Get
                Return CStr(GetPropertyValue("user3"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12, StringSize:=30)> Public Property user4() As String
            Get
                Return CStr(GetPropertyValue("user4"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user4", Value)
            End Set
        End Property

        ''' <summary>
        ''' user5 and user6 are the only Double properties here, read through CDbl as in XACTION.
        ''' </summary>
        <DataBinding(PropertyIndex:=13)> Public Property user5() As Double
            Get
                Return CDbl(GetPropertyValue("user5"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14)> Public Property user6() As Double
            Get
                Return CDbl(GetPropertyValue("user6"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user6", Value)
            End Set
        End Property

        ''' <summary>
        ''' user7 and user8 are 10 characters wide, a third of the width of user1 to user4.
        ''' </summary>
        <DataBinding(PropertyIndex:=15, StringSize:=10)> Public Property user7() As String
            Get
                Return CStr(GetPropertyValue("user7"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16, StringSize:=10)> Public Property user8() As String
            Get
                Return CStr(GetPropertyValue("user8"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user8", Value)
            End Set
        End Property

        ''' <summary>
        ''' user9 takes the last index, 17; a property declared after it would take index 18 to keep
        ''' the sequence unbroken.
        ''' </summary>
        <DataBinding(PropertyIndex:=17)> Public Property user9() As Integer
            Get
                Return CInt(GetPropertyValue("user9"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user9", Value)
            End Set
        End Property


    End Class

End Module
