''' <summary>
''' Defines the record type for XSSREG rows and two shared instances of it. bXSSREG is the instance
''' that clsSSReg fetches into when checking a module, after which RegKeyValid compares its REGKEY
''' with a key built from the registration data. XSSREG keeps its three fields in the kernel base
''' object under their property names, with binding indices 0 to 2.
''' </summary>
Module SSRegTypes

    Public bXSSREG As New XSSREG
    Public nXSSREG As New XSSREG

    Public Class XSSREG
        Inherits Solomon.Kernel.SolomonDataObject

#Region " Construct/Destruct "

#End Region

#Region " MapMethods "

#End Region

#Region " Member Functions "

#End Region

#Region " Properties "

#Region " Logic Properties "

#End Region

#Region " Datafield properties "

        ''' <summary>
        ''' The property and its key string are both MODULE_Renamed, while the lookup in clsSSReg
        ''' filters on a column named module.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=10)> Public Property MODULE_Renamed() As String
            Get
                Return CType(GetPropertyValue("MODULE_Renamed"), String)
            End Get
            Set(value As String)
                SetPropertyValue("MODULE_Renamed", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=50)> Public Property REGKEY() As String
            Get
                Return CType(GetPropertyValue("REGKEY"), String)
            End Get
            Set(value As String)
                SetPropertyValue("REGKEY", value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> Public Property USRCNT() As Int16
            Get
                Return CType(GetPropertyValue("USRCNT"), Int16)
            End Get
            Set(value As Int16)
                SetPropertyValue("USRCNT", value)
            End Set
        End Property

#End Region

#End Region

    End Class

End Module
