Option Explicit On
Imports Microsoft.Win32
Imports System
Imports Microsoft.Dynamics.SL.Controls
Imports Solomon.Kernel


Namespace XC14700
Module SSRegTypes

''' <summary>
''' Record for one xssreg row. IsModuleRegistered selects it by module name, and RegKeyValid then
''' compares REGKEY with the digit string it builds.
''' </summary>
Public Class XSSREG
    Inherits Solomon.Kernel.SolomonDataObject

    ''' <summary>
    ''' Held under the key MODULE_Renamed, while the query filters on the column named module; 10
    ''' characters wide.
    ''' </summary>
    <DataBinding(PropertyIndex:=0, StringSize:=10)> _
    Public Property MODULE_Renamed() As String
        Get
            Return Me.GetPropertyValue("MODULE_Renamed")
        End Get
        Set(ByVal setval As String)
            Me.SetPropertyValue("MODULE_Renamed", setval)
        End Set
    End Property

    <DataBinding(PropertyIndex:=1, StringSize:=50)> _
    Public Property REGKEY() As String
        Get
            Return Me.GetPropertyValue("REGKEY")
        End Get
        Set(ByVal setval As String)
            Me.SetPropertyValue("REGKEY", setval)
        End Set
    End Property

    <DataBinding(PropertyIndex:=2)> _
    Public Property USRCNT() As Short
        Get
            Return Me.GetPropertyValue("USRCNT")
        End Get
        Set(ByVal setval As Short)
            Me.SetPropertyValue("USRCNT", setval)
        End Set
    End Property

End Class

''' <summary>
''' bXSSREG is the fetch target, so it must be loaded before RegKeyValid reads its REGKEY. nXSSREG
''' is a separate instance.
''' </summary>
Public bXSSREG As New XSSREG
Public nXSSREG As New XSSREG

    End Module
End Namespace
