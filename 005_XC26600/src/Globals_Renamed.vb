Option Explicit On

Imports Solomon.Kernel

Module Globals_Renamed
    Public CSR_XUSERLISTS As Short
    Public CSR_CUSTOMER As Short
    Public MemHandle_Spread1 As Short

    ''' <summary>
    ''' Screen-only buffer: the user whose lists are shown. It is never written to a table.
    ''' </summary>
    Public bUnbound, nUnbound As New Unbound

    Public Class Unbound
        Inherits Solomon.Kernel.SolomonDataObject

        <DataBinding(PropertyIndex:=0, StringSize:=47)> Public Property UserID() As String
            Get
                Return CStr(GetPropertyValue("UserID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("UserID", Value)
            End Set
        End Property
    End Class
End Module
