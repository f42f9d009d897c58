' Maps rows of the rptformat table onto RptFormat objects for the statement lookups. bRptFormat is
' the fetch buffer, and nRptFormat is the blank record copied over it before each fetch.
Imports Solomon.Kernel
Imports Solomon.Kernel.DataBinding

Module sdoRptFormat

    ''' <summary>
    ''' Module-wide, so each fetch into bRptFormat replaces the values every caller sees.
    ''' </summary>
    Public bRptFormat As New RptFormat
    Public nRptFormat As New RptFormat

    Public Class RptFormat
        Inherits SolomonDataObject

        Public Sub New()

        End Sub

        ''' <summary>
        ''' PropertyIndex gives each field's position in the data binding, and StringSize gives the
        ''' string length bound for text fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=0)>
        Public Property DisplayIndex As Integer
            Get
                Return GetPropertyValue("DisplayIndex")
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("DisplayIndex", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1, StringSize:=30)>
        Public Property FileName As String
            Get
                Return GetPropertyValue("FileName")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("FileName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2, StringSize:=30)>
        Public Property FormatName As String
            Get
                Return GetPropertyValue("FormatName")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("FormatName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=5)>
        Public Property ReportNbr As String
            Get
                Return GetPropertyValue("ReportNbr")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ReportNbr", Value)
            End Set
        End Property

    End Class

End Module
