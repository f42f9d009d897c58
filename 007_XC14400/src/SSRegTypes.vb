''' <summary>
''' Defines the row shape for a registration-key table that clsSSReg reads, plus two shared
''' instances of it. A module name, a 50-character key and a Short count are stored through the
''' SolomonDataObject base under each property's name. IsModuleRegistered fetches a row into
''' bXSSREG, and RegKeyValid later compares that row's REGKEY, so the fetch must come first.
''' </summary>
Module SSRegTypes

    Public bXSSREG As XSSREG = New XSSREG, nXSSREG As XSSREG = New XSSREG

    Public Class XSSREG
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=10)>
        Public Property MODULE_Renamed() As String
            Get
                Return CStr(GetPropertyValue("MODULE_Renamed"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("MODULE_Renamed", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=50)>
        Public Property REGKEY() As String
            Get
                Return CStr(GetPropertyValue("REGKEY"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("REGKEY", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)>
        Public Property USRCNT() As Short
            Get
                Return CShort(GetPropertyValue("USRCNT"))
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("USRCNT", Value)
            End Set
        End Property

    End Class

End Module
