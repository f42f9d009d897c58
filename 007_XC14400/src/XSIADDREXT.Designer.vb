Imports Solomon.Kernel
Imports Solomon.CMB
Imports System.Runtime.InteropServices

Module Module6

    Public bxsiaddrext As New xsiaddrext, nxsiaddrext As New xsiaddrext


    Public Class xsiaddrext
        Inherits SolomonDataObject

#Region "Property Members"

        <DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property [addrid]() As String
            Get
                Return CType(GetPropertyValue("addrid"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("addrid", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1)> _
        Public Property [crtd_datetime]() As Integer
            Get
                Return CType(GetPropertyValue("crtd_datetime"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("crtd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2, StringSize:=8)> _
        Public Property [crtd_prog]() As String
            Get
                Return CType(GetPropertyValue("crtd_prog"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=10)> _
        Public Property [crtd_user]() As String
            Get
                Return CType(GetPropertyValue("crtd_user"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_user", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=4, StringSize:=80)> _
        Public Property [emailaddr]() As String
            Get
                Return CType(GetPropertyValue("emailaddr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("emailaddr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=5)> _
        Public Property [lupd_datetime]() As Integer
            Get
                Return CType(GetPropertyValue("lupd_datetime"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("lupd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=8)> _
        Public Property [lupd_prog]() As String
            Get
                Return CType(GetPropertyValue("lupd_prog"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property [lupd_user]() As String
            Get
                Return CType(GetPropertyValue("lupd_user"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_user", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=30)> _
        Public Property [user1]() As String
            Get
                Return CType(GetPropertyValue("user1"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9)> _
        Public Property [user10]() As Integer
            Get
                Return CType(GetPropertyValue("user10"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=30)> _
        Public Property [user2]() As String
            Get
                Return CType(GetPropertyValue("user2"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=30)> _
        Public Property [user3]() As String
            Get
                Return CType(GetPropertyValue("user3"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12, StringSize:=30)> _
        Public Property [user4]() As String
            Get
                Return CType(GetPropertyValue("user4"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user4", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=13)> _
        Public Property [user5]() As Double
            Get
                Return CType(GetPropertyValue("user5"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14)> _
        Public Property [user6]() As Double
            Get
                Return CType(GetPropertyValue("user6"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=15, StringSize:=10)> _
        Public Property [user7]() As String
            Get
                Return CType(GetPropertyValue("user7"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16, StringSize:=10)> _
        Public Property [user8]() As String
            Get
                Return CType(GetPropertyValue("user8"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user8", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=17)> _
        Public Property [user9]() As Integer
            Get
                Return CType(GetPropertyValue("user9"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user9", Value)
            End Set
        End Property

#End Region

    End Class
End Module
