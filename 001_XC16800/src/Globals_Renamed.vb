Option Explicit On

Imports Solomon.Kernel

Module Globals_Renamed
    Public CSR_XAction As Short
    Public CSR_USER As Short
    Public MemHandle_Spread1 As Short
    Public MemHandle_Spread2 As Short

    ''' <summary>
    ''' Screen-only buffer: the user name shown beside each user row. It is never written to a table.
    ''' </summary>
    Public bxUnbound, nxUnbound As New Unbound

    Public Class Unbound
        Inherits Solomon.Kernel.SolomonDataObject

        <DataBinding(PropertyIndex:=0, StringSize:=50)> Public Property UserName() As String
            Get
                Return CStr(GetPropertyValue("UserName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("UserName", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reads the user record for userId into bUserrec. When there is none, bUserrec is left blank,
    ''' so the caller's bUserrec.UserName reads as an empty name.
    ''' </summary>
    Public Sub GetUserRecord(ByVal userId As String)
        bUserrec.CopyClass(nUserrec)
        serr1 = SqlFetch1(CSR_USER, "userrec_type_userID" & SParm("U") & SParm(userId), bUserrec)
    End Sub
End Module
