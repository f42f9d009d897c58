''' <summary>
''' Holds the shared PJCODE buffers and the PJCODE record, whose four string columns are bound by
''' PropertyIndex order and StringSize and read and written by name through the base class's
''' property store. Form1 fetches a row into bPJCODE before it reads data1 and data2.
''' </summary>
Module sdoPJCODE
    ''' <summary>
    ''' WhereFunction reads data2 from this buffer without fetching it again, so it relies on
    ''' cmdPrintPreview_Click having just filled it.
    ''' </summary>
    Public bPJCODE As New PJCODE
    Public nPJCODE As New PJCODE

    ''' <summary>
    ''' A project code: the invoice format codes (code type INVF) carry the report format in data1
    ''' and the print code in data2.
    ''' </summary>
    Public Class PJCODE
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=4)> _
        Public Property code_type() As String
            Get
                Return CStr(GetPropertyValue("code_type"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("code_type", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=30)> _
        Public Property code_value() As String
            Get
                Return CStr(GetPropertyValue("code_value"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("code_value", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=30)> _
        Public Property data1() As String
            Get
                Return CStr(GetPropertyValue("data1"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("data1", value)
            End Set
        End Property

        ''' <summary>
        ''' WhereFunction puts data2 into a two-character field, so a value of "I012" reaches the
        ''' job string as "I0".
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=16)> _
        Public Property data2() As String
            Get
                Return CStr(GetPropertyValue("data2"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("data2", value)
            End Set
        End Property
    End Class
End Module
