Imports Solomon.Kernel
Imports Solomon.CMB
Imports System.Runtime.InteropServices

Module ModuleXTEMPLDDH

    Public bXTEMPLD As New XTEMPLD, nXTEMPLD As New XTEMPLD


    Public Class XTEMPLD
        Inherits SolomonDataObject

#Region "Property Members"

        <DataBinding(PropertyIndex:=0, StringSize:=15)> _
        Public Property [BOOKMARK]() As String
            Get
                Return CType(GetPropertyValue("BOOKMARK"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BOOKMARK", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1)> _
        Public Property [CRTD_DATETIME]() As Integer
            Get
                Return CType(GetPropertyValue("CRTD_DATETIME"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("CRTD_DATETIME", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2, StringSize:=8)> _
        Public Property [CRTD_PROG]() As String
            Get
                Return CType(GetPropertyValue("CRTD_PROG"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CRTD_PROG", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=10)> _
        Public Property [CRTD_USER]() As String
            Get
                Return CType(GetPropertyValue("CRTD_USER"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CRTD_USER", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=4, StringSize:=30)> _
        Public Property [DATAFIELD]() As String
            Get
                Return CType(GetPropertyValue("DATAFIELD"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("DATAFIELD", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=5)> _
        Public Property [LUPD_DATETIME]() As Integer
            Get
                Return CType(GetPropertyValue("LUPD_DATETIME"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("LUPD_DATETIME", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=8)> _
        Public Property [LUPD_PROG]() As String
            Get
                Return CType(GetPropertyValue("LUPD_PROG"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUPD_PROG", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property [LUPD_USER]() As String
            Get
                Return CType(GetPropertyValue("LUPD_USER"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUPD_USER", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=30)> _
        Public Property [SSYH1]() As String
            Get
                Return CType(GetPropertyValue("SSYH1"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SSYH1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9)> _
        Public Property [SSYH10]() As Integer
            Get
                Return CType(GetPropertyValue("SSYH10"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("SSYH10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=30)> _
        Public Property [SSYH2]() As String
            Get
                Return CType(GetPropertyValue("SSYH2"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SSYH2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=30)> _
        Public Property [SSYH3]() As String
            Get
                Return CType(GetPropertyValue("SSYH3"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SSYH3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12, StringSize:=30)> _
        Public Property [SSYH4]() As String
            Get
                Return CType(GetPropertyValue("SSYH4"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SSYH4", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=13)> _
        Public Property [SSYH5]() As Double
            Get
                Return CType(GetPropertyValue("SSYH5"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("SSYH5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14)> _
        Public Property [SSYH6]() As Double
            Get
                Return CType(GetPropertyValue("SSYH6"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("SSYH6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=15)> _
        Public Property [SSYH7]() As Short
            Get
                Return CType(GetPropertyValue("SSYH7"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("SSYH7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16)> _
        Public Property [SSYH8]() As Short
            Get
                Return CType(GetPropertyValue("SSYH8"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("SSYH8", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=17)> _
        Public Property [SSYH9]() As Integer
            Get
                Return CType(GetPropertyValue("SSYH9"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("SSYH9", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=10)> _
        Public Property [TEMPLID]() As String
            Get
                Return CType(GetPropertyValue("TEMPLID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TEMPLID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=19, StringSize:=30)> _
        Public Property [USER1]() As String
            Get
                Return CType(GetPropertyValue("USER1"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("USER1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=20, StringSize:=30)> _
        Public Property [USER2]() As String
            Get
                Return CType(GetPropertyValue("USER2"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("USER2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=21)> _
        Public Property [USER3]() As Double
            Get
                Return CType(GetPropertyValue("USER3"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("USER3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=22)> _
        Public Property [USER4]() As Double
            Get
                Return CType(GetPropertyValue("USER4"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("USER4", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=23)> _
        Public Property [USER5]() As Short
            Get
                Return CType(GetPropertyValue("USER5"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("USER5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=24)> _
        Public Property [USER6]() As Short
            Get
                Return CType(GetPropertyValue("USER6"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("USER6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=25)> _
        Public Property [USER7]() As Integer
            Get
                Return CType(GetPropertyValue("USER7"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("USER7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=26)> _
        Public Property [USER8]() As Integer
            Get
                Return CType(GetPropertyValue("USER8"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("USER8", Value)
            End Set
        End Property

#End Region

    End Class
End Module
