Option Explicit On
Imports Microsoft.Win32
Imports System
Imports Solomon.Kernel

Namespace XC14700
Module Module1
''' <summary>
''' These are two independent instances of the record below, created when the module is first used.
''' Values written to one are not seen through the other.
''' </summary>
Public bxarcolpalsetup As New XARCOLPALSETUP
Public nxarcolpalsetup As New XARCOLPALSETUP

    ''' <summary>
    ''' Record object that stores every property in the base SolomonDataObject under a string key
    ''' equal to the property's own name. The PropertyIndex values run from 0 to 17 in declaration
    ''' order with no gaps, and each string field carries a StringSize limit.
    ''' </summary>
    Public Class XARCOLPALSETUP
        Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' Getter and setter must pass the same key string. If a property is renamed, both literals
        ''' have to change with it, or the value will be written under one key and read back from
        ''' another.
        ''' </summary>
        <DataBinding(PropertyIndex:=0)> _
        Public Property crtd_datetime() As Integer
            Get
                Return Me.GetPropertyValue("crtd_datetime")
            End Get
            Set(ByVal setval As Integer)
                Me.SetPropertyValue("crtd_datetime", setval)
            End Set
        End Property

        ''' <summary>
        ''' crtd_prog and lupd_prog are limited to 8 characters, while the two user-name fields
        ''' beside them allow 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=1, StringSize:=8)> _
        Public Property crtd_prog() As String
            Get
                Return Me.GetPropertyValue("crtd_prog")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("crtd_prog", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2, StringSize:=10)> _
        Public Property crtd_user() As String
            Get
                Return Me.GetPropertyValue("crtd_user")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("crtd_user", setval)
            End Set
        End Property

        ''' <summary>
        ''' defaddaction is 10 characters wide, the same as the user-name fields and user7 and
        ''' user8.
        ''' </summary>
        <DataBinding(PropertyIndex:=3, StringSize:=10)> _
        Public Property defaddaction() As String
            Get
                Return Me.GetPropertyValue("defaddaction")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("defaddaction", setval)
            End Set
        End Property

        ''' <summary>
        ''' At 80 characters, DefFilePath is the longest string on this record.
        ''' </summary>
        <DataBinding(PropertyIndex:=4, StringSize:=80)> _
        Public Property DefFilePath() As String
            Get
                Return Me.GetPropertyValue("DefFilePath")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("DefFilePath", setval)
            End Set
        End Property

        ''' <summary>
        ''' Like crtd_datetime, this timestamp is declared as Integer rather than as a date type, so
        ''' callers pass and receive a plain number.
        ''' </summary>
        <DataBinding(PropertyIndex:=5)> _
        Public Property lupd_datetime() As Integer
            Get
                Return Me.GetPropertyValue("lupd_datetime")
            End Get
            Set(ByVal setval As Integer)
                Me.SetPropertyValue("lupd_datetime", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=8)> _
        Public Property lupd_prog() As String
            Get
                Return Me.GetPropertyValue("lupd_prog")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("lupd_prog", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property lupd_user() As String
            Get
                Return Me.GetPropertyValue("lupd_user")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("lupd_user", setval)
            End Set
        End Property

        ''' <summary>
        ''' The user fields are ordered as text. user10 therefore takes index 9, between user1 and
        ''' user2, and user2 through user9 each sit one index higher than their number suggests.
        ''' </summary>
        <DataBinding(PropertyIndex:=8, StringSize:=30)> _
        Public Property user1() As String
            Get
                Return Me.GetPropertyValue("user1")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("user1", setval)
            End Set
        End Property

        ''' <summary>
        ''' user9 and user10 are the Integer fields of the user set. The others are strings of 30 or
        ''' 10 characters, or Doubles.
        ''' </summary>
        <DataBinding(PropertyIndex:=9)> _
        Public Property user10() As Integer
            Get
                Return Me.GetPropertyValue("user10")
            End Get
            Set(ByVal setval As Integer)
                Me.SetPropertyValue("user10", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=30)> _
        Public Property user2() As String
            Get
                Return Me.GetPropertyValue("user2")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("user2", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=30)> _
        Public Property user3() As String
            Get
                Return Me.GetPropertyValue("user3")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("user3", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12, StringSize:=30)> _
        Public Property user4() As String
            Get
                Return Me.GetPropertyValue("user4")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("user4", setval)
            End Set
        End Property

        ''' <summary>
        ''' user5 and user6 are the only floating-point fields on this record.
        ''' </summary>
        <DataBinding(PropertyIndex:=13)> _
        Public Property user5() As Double
            Get
                Return Me.GetPropertyValue("user5")
            End Get
            Set(ByVal setval As Double)
                Me.SetPropertyValue("user5", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14)> _
        Public Property user6() As Double
            Get
                Return Me.GetPropertyValue("user6")
            End Get
            Set(ByVal setval As Double)
                Me.SetPropertyValue("user6", setval)
            End Set
        End Property

        ''' <summary>
        ''' user7 and user8 are the short, 10-character text fields of the user set, unlike the
        ''' 30-character user1 to user4.
        ''' </summary>
        <DataBinding(PropertyIndex:=15, StringSize:=10)> _
        Public Property user7() As String
            Get
                Return Me.GetPropertyValue("user7")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("user7", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16, StringSize:=10)> _
        Public Property user8() As String
            Get
                Return Me.GetPropertyValue("user8")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("user8", setval)
            End Set
        End Property

        ''' <summary>
        ''' Index 17 is the highest used on this record.
        ''' </summary>
        <DataBinding(PropertyIndex:=17)> _
        Public Property user9() As Integer
            Get
                Return Me.GetPropertyValue("user9")
            End Get
            Set(ByVal setval As Integer)
                Me.SetPropertyValue("user9", setval)
            End Set
        End Property

    End Class

End Module
End Namespace
