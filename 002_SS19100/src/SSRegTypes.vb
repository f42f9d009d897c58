Imports Solomon.Kernel

''' <summary>
''' Holds the shared XSSREG instances. Form1_Load registers bXSSREG and nXSSREG with SetAddr.
''' bXSSREG is bound to grid spread1 and is read by the line check.
''' </summary>
Friend Module SSRegTypes
    Public bXSSREG As XSSREG = New XSSREG()
    Public nXSSREG As XSSREG = New XSSREG()

    ''' <summary>
    ''' Each property stores its value in the base class by property name. DataBinding gives each
    ''' field's index and, for strings, its size.
    ''' </summary>
    Public Class XSSREG
        Inherits SolomonDataObject
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Module code limited to 10 characters. A blank value makes the line check skip key
        ''' validation.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property MODULE_Renamed() As String
            Get
                Return CType(MyBase.GetPropertyValue("MODULE_Renamed"), String)
            End Get
            Set(ByVal Value As String)
                MyBase.SetPropertyValue("MODULE_Renamed", Value)
            End Set
        End Property
        ''' <summary>
        ''' Registration key of up to 50 characters. It is trimmed and compared with the key that
        ''' GenKey builds.
        ''' </summary>
        <DataBinding(PropertyIndex:=1, StringSize:=50)> _
        Public Property REGKEY() As String
            Get
                Return CType(MyBase.GetPropertyValue("REGKEY"), String)
            End Get
            Set(ByVal Value As String)
                MyBase.SetPropertyValue("REGKEY", Value)
            End Set
        End Property
        ''' <summary>
        ''' Integer field at index 2 with no string size. Form1's key check reads only the two
        ''' string fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=2)> _
        Public Property USRCNT() As Short
            Get
                Return CType(MyBase.GetPropertyValue("USRCNT"), Short)
            End Get
            Set(ByVal Value As Short)
                MyBase.SetPropertyValue("USRCNT", Value)
            End Set
        End Property
    End Class
End Module
