' Counts the users assigned to one customer in XUSERCUSTLIST and finds the greatest UserID among
' them, returning both through ByRef arguments. FetchCustomerAssignmentsForCollectionNotes opens a
' cursor, runs one grouped query, reads the result into an xWorkListExt and then frees the cursor.
' xWorkListExt holds just those two values.
Imports Solomon.Kernel

Module WorkListModule
    Public bxWorkListExt, nxWorkListExt As New xWorkListExt

    Public Sub FetchCustomerAssignmentsForCollectionNotes(ByVal customerID As String, ByRef retUserCount As Integer, ByRef retLastUser As String)
        Dim assignmentRec As New xWorkListExt
        Dim cursor As Short
        Dim sqlstmt As String
        SqlCursorEx(cursor, 271, "cursor", "XUSERCUSTLIST", "")

        ' Single quotes in customerID are doubled before insertion, so AB'C becomes 'AB''C'.
        ' Grouping by CustID yields one row, or none for a customer with no assignments.
        sqlstmt = String.Format("select cast(max(UserID) as char(47)) as custLastUserID, cast( count(*) as int) as custNumofUsers from XUSERCUSTLIST where custid = '{0}' group by CustID ", Replace(customerID, "'", "''"))
        serr1 = SqlFetch1(cursor, sqlstmt, assignmentRec)
        ' Both outputs are copied without reading serr1.
        retLastUser = assignmentRec.grpLastUser
        retUserCount = assignmentRec.grpCountOfUsers
        Call SqlFree(cursor)
    End Sub

    Public Class xWorkListExt
        Inherits SolomonDataObject

        ''' <summary>
        ''' The 47-character width matches the char(47) cast in the query.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=47)> Public Property grpLastUser() As String
            Get
                Return CStr(GetPropertyValue("grpLastUser"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("grpLastUser", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1)> Public Property grpCountOfUsers() As Integer
            Get
                Return CInt(GetPropertyValue("grpCountOfUsers"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("grpCountOfUsers", Value)
            End Set
        End Property

    End Class

End Module
