''' <summary>
''' Walks the rows of one grid, named by the handle given at construction, through first, next and
''' last moves. Each move stores the fetch status and keeps a row counter. A loop starts with
''' GotoFirst or GotoFirstRowNumberAndSet, calls GotoNext, and tests isFound or isLast, which
''' compare the stored status with 9. GotoNext adds one to Counter and does not read the grid's row
''' number.
''' </summary>
Public Class GridLoopControl

#Region "Variables"

    Private _lastLocation As Integer
    Private _iRecMaint As Integer
    Private _GridHandle, _lastFetch As Short
    Private _counter As Integer
#End Region

    Sub New(ByVal MemHandle_SpreadSheetNumber As Short)
        _GridHandle = MemHandle_SpreadSheetNumber
    End Sub

    Public Sub GotoFirst()
        _lastLocation = VBTools.MGetRowNum(_GridHandle)
        _lastFetch = VBTools.MFirst(_GridHandle, _iRecMaint)
        _counter = 1
    End Sub

    Public Sub GotoLast()
        _lastFetch = VBTools.MLast(_GridHandle, _iRecMaint)
        _lastLocation = VBTools.MGetRowNum(_GridHandle)
        ' After GotoLast the counter takes the row number reported by the grid instead of a
        ' running count.
        _counter = _lastLocation
    End Sub

    Public Sub Update()
        VBTools.MUpdate(_GridHandle)
    End Sub

    Public Sub Display()
        VBTools.MDisplay(_GridHandle)
    End Sub

    Public Sub GotoNext()
        _lastFetch = VBTools.MNext(_GridHandle, _iRecMaint)
        ' The counter rises even when the fetch returns 9, so after the final row it is one past
        ' the row count.
        _counter = _counter + 1
    End Sub

    Public Sub GotoRowNumber(ByVal iRow As Short)
        VBTools.MSetRow(_GridHandle, iRow)
        VBTools.MDisplay(_GridHandle)
        ' No fetch happens here, so isFound and isLast keep the status of the previous move.
        _counter = iRow
    End Sub

    Public Sub GotoFirstRowNumberAndSet()
        _lastFetch = VBTools.MFirst(_GridHandle, _iRecMaint)

        ' Row, display and counter are reset only when the first fetch does not return 9.
        ' Otherwise the counter keeps its old value.
        If _lastFetch <> 9 Then
            VBTools.MSetRow(_GridHandle, 1)
            VBTools.MDisplay(_GridHandle)
            _counter = 1
        End If
    End Sub

    Public ReadOnly Property Counter As Integer
        Get
            Return _counter
        End Get
    End Property

    Public ReadOnly Property MemHandle() As Short
        Get
            Return _GridHandle
        End Get
    End Property

    Public ReadOnly Property isFound As Boolean
        Get
            If _lastFetch <> 9 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property RecordFound As Boolean
        Get
            If _lastFetch <> 9 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property isLast As Boolean
        Get
            If _lastFetch = 9 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
End Class
