' Stand-in for the host ERP's kernel: the data object that every buffer class inherits, and the
' attributes that tie its properties to table columns by position.
Imports System.Reflection

Namespace Solomon.Kernel

    <AttributeUsage(AttributeTargets.Property)>
    Public Class DataBindingAttribute
        Inherits Attribute
        Public Property PropertyIndex As Integer
        Public Property StringSize As Integer
    End Class

    <AttributeUsage(AttributeTargets.Property)>
    Public Class DataArrayAttribute
        Inherits Attribute
        Public Property Dimension As Integer
        Public Property UpperBound As Integer
    End Class

    <AttributeUsage(AttributeTargets.Property)>
    Public Class DataArrayPropertyOverload
        Inherits Attribute
        Public Property PropertyName As String
    End Class

    ''' <summary>One bound property: its name, value type, string size and array length (0 = scalar).</summary>
    Public Class BoundField
        Public Name As String
        Public Type As Type
        Public Size As Integer
        Public Count As Integer
    End Class

    Public Class SolomonDataObject

        Private Shared ReadOnly Layouts As New Dictionary(Of Type, List(Of BoundField))
        Private ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        ''' <summary>The bound properties in PropertyIndex order, as the table's columns stand.</summary>
        Public ReadOnly Property Fields As List(Of BoundField)
            Get
                SyncLock Layouts
                    Dim list As List(Of BoundField) = Nothing
                    If Not Layouts.TryGetValue(Me.GetType, list) Then
                        Dim found As New SortedList(Of Integer, BoundField)
                        For Each p As PropertyInfo In Me.GetType.GetProperties()
                            Dim b As DataBindingAttribute = p.GetCustomAttribute(Of DataBindingAttribute)()
                            If b Is Nothing Then Continue For
                            Dim a As DataArrayAttribute = p.GetCustomAttribute(Of DataArrayAttribute)()
                            found(b.PropertyIndex) = New BoundField With {.Name = p.Name, .Type = p.PropertyType, .Size = b.StringSize,
                                .Count = If(a Is Nothing, If(p.GetIndexParameters.Length > 0, 4, 0), a.UpperBound + 1)}
                        Next
                        list = New List(Of BoundField)(found.Values)
                        Layouts(Me.GetType) = list
                    End If
                    Return list
                End SyncLock
            End Get
        End Property

        Private Function Field(name As String) As BoundField
            For Each f As BoundField In Fields
                If String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) Then Return f
            Next
            Return Nothing
        End Function

        Private Shared Function Blank(t As Type) As Object
            If t Is GetType(String) OrElse t Is Nothing Then Return ""
            Return Convert.ChangeType(0, t)
        End Function

        Public Function GetPropertyValue(name As String) As Object
            Dim v As Object = Nothing
            If Values.TryGetValue(name, v) Then Return v
            Dim f As BoundField = Field(name)
            If f IsNot Nothing AndAlso f.Count > 0 Then
                If f.Type Is GetType(String()) Then Return (From i In Enumerable.Range(0, f.Count) Select CStr(GetPropertyValue(name, CShort(i)))).ToArray()
                Return Blank(f.Type)
            End If
            Return Blank(If(f Is Nothing, Nothing, f.Type))
        End Function

        Public Function GetPropertyValue(name As String, index As Short) As Object
            Dim v As Object = Nothing
            If Values.TryGetValue(name & "(" & index & ")", v) Then Return v
            Dim f As BoundField = Field(name)
            Return Blank(If(f Is Nothing, Nothing, f.Type))
        End Function

        Public Sub SetPropertyValue(name As String, value As Object)
            If TypeOf value Is String() Then
                Dim a As String() = DirectCast(value, String())
                For i As Integer = 0 To a.Length - 1
                    SetPropertyValue(name, a(i), CShort(i))
                Next
            Else
                Values(name) = If(value, "")
            End If
        End Sub

        Public Sub SetPropertyValue(name As String, value As Object, index As Short)
            Values(name & "(" & index & ")") = If(value, "")
        End Sub

        Public Sub CopyClass(source As SolomonDataObject)
            Values.Clear()
            For Each kv In source.Values
                Values(kv.Key) = kv.Value
            Next
        End Sub

        ''' <summary>The values in column order; an array property gives one value per element.</summary>
        Public Function ColumnValues() As List(Of Object)
            Dim list As New List(Of Object)
            For Each f As BoundField In Fields
                If f.Count = 0 Then
                    list.Add(GetPropertyValue(f.Name))
                Else
                    For i As Short = 0 To CShort(f.Count - 1)
                        list.Add(GetPropertyValue(f.Name, i))
                    Next
                End If
            Next
            Return list
        End Function

        ''' <summary>Fills the properties from a row by position; columns past the last property are left.</summary>
        Public Sub FillFrom(row As Object())
            Dim c As Integer = 0
            For Each f As BoundField In Fields
                Dim t As Type = If(f.Type.IsArray, f.Type.GetElementType, f.Type)
                For i As Integer = 0 To Math.Max(f.Count, 1) - 1
                    If c >= row.Length Then Return
                    Dim v As Object = row(c)
                    c += 1
                    v = If(v Is Nothing OrElse TypeOf v Is DBNull, Blank(t), If(TypeOf v Is String AndAlso t Is GetType(String), CStr(v).TrimEnd(), Convert.ChangeType(v, t)))
                    If f.Count = 0 Then SetPropertyValue(f.Name, v) Else SetPropertyValue(f.Name, v, CShort(i))
                Next
            Next
        End Sub

    End Class

End Namespace
