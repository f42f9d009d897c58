' Stand-in for the host ERP's object model, through which a screen drives another host screen
' unattended (StartAppAndAutomate), and for the host screen that is driven so: the write-off
' screen 0845000.
Namespace Microsoft.Dynamics.SL.ObjectModel

    Public Enum sivRecordFound
        sivRecordNotFound = 0
        sivRecordFound = 1
    End Enum

    Public Class SWIMAPI
        Public Enum sivMessageType
            Information = 1
            Question = 3
            [Error] = 4
            Warning = 5
            Fatal = 6
        End Enum

        Public Enum sivMessageResponse
            OK = 1
            CANCEL = 2
            YES = 6
            NO = 7
        End Enum
    End Class

    ''' <summary>A host screen started for automation; its controls are set and read by name.</summary>
    Public MustInherit Class SIVApplication
        Public Event Message As MessageEventHandler
        Public Property Visible As Boolean = True

        Public MustOverride Function Controls(name As String) As SIVControl

        Public MustOverride Function First(level As String) As sivRecordFound

        Public MustOverride Function [Next](level As String) As sivRecordFound

        Public Overridable Sub Quit()
        End Sub

        ''' <summary>Puts a prompt of the screen to the program that drives it: its answer, 0 when none is given.</summary>
        Protected Function Prompt(number As Integer, text As String, type As SWIMAPI.sivMessageType) As SWIMAPI.sivMessageResponse
            Dim answer As SWIMAPI.sivMessageResponse = 0
            RaiseEvent Message(number, text, type, answer)
            Return answer
        End Function
    End Class

    Public Class SIVControl
        Friend ReadOnly Props As New Dictionary(Of String, SIVProperty)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>Where the screen reads the value from (a grid column), and what a value set does (a button).</summary>
        Friend Reader As Func(Of Object), Writer As Action(Of Object)
        Private Held As Object

        Public Overridable Property Value As Object
            Get
                Return If(Reader Is Nothing, Held, Reader())
            End Get
            Set(v As Object)
                Held = v
                If Writer IsNot Nothing Then Writer(v)
            End Set
        End Property

        Public Overridable Function Properties(name As String) As SIVProperty
            Return Props(name)
        End Function
    End Class

    Public Class SIVProperty
        Public Property Value As Object
    End Class

    Public Module Automation
        ''' <summary>Starts a host screen for automation.</summary>
        Public Function StartAppAndAutomate(exe As String, ByRef solErr As Short, ByRef osErr As Integer) As SIVApplication
            If IO.Path.GetFileNameWithoutExtension(exe) <> "0845000" Then Throw New ArgumentException("The host has no screen " & exe & " to automate.")
            solErr = 0
            osErr = 0
            Return New WriteOffScreen()
        End Function
    End Module

    ''' <summary>
    ''' The host's write-off screen 0845000. Its fields: the document type (Small Balance: invoices,
    ''' debit memos and finance charges; Small Credit: credit memos and payments), the write-off
    ''' limit, the customer and the company. Find lists the customer's open, released documents of
    ''' the type whose balance is within the limit in a grid (level 1: reference number, document
    ''' type, selected); Clear All unselects them; Begin Processing asks whether to go on and, on
    ''' Yes, writes each selected document's balance off to zero, tells how many, and finds again.
    ''' </summary>
    Friend Class WriteOffScreen
        Inherits SIVApplication

        Private ReadOnly Ctrls As New Dictionary(Of String, SIVControl)(StringComparer.OrdinalIgnoreCase)
        Private Docs As New List(Of Object())
        Private Row As Integer

        Public Sub New()
            For Each name As String In {"cdoctype", "cwriteofflimit", "ccustid01", "ccpnyid01"}
                Ctrls(name) = New SIVControl
            Next
            Ctrls("ccpnyid01").Props("Enabled") = New SIVProperty With {.Value = True}
            For Each c As String() In {({"crefnbr1", "0"}), ({"safcombo1", "1"}), ({"ccurrbatchselected", "2"})}
                Dim i As Integer = CInt(c(1))
                Ctrls(c(0)) = New SIVControl With {.Reader = Function() Docs(Row)(i), .Writer = Sub(v) Docs(Row)(i) = v}
            Next
            Ctrls("crefnbr1").Props("Level") = New SIVProperty With {.Value = "1"}
            Ctrls("cfinddocument") = New SIVControl With {.Writer = Sub(v) If CBool(v) Then Find()}
            Ctrls("cclearall") = New SIVControl With {.Writer = Sub(v) If CBool(v) Then Docs.ForEach(Sub(d) d(2) = False)}
            Ctrls("cbegprocessing") = New SIVControl With {.Writer = Sub(v) If CBool(v) Then Process()}
        End Sub

        Public Overrides Function Controls(name As String) As SIVControl
            Return Ctrls(name)
        End Function

        Public Overrides Function First(level As String) As sivRecordFound
            Row = 0
            Return If(Docs.Count > 0, sivRecordFound.sivRecordFound, sivRecordFound.sivRecordNotFound)
        End Function

        Public Overrides Function [Next](level As String) As sivRecordFound
            If Row + 1 >= Docs.Count Then Return sivRecordFound.sivRecordNotFound
            Row += 1
            Return sivRecordFound.sivRecordFound
        End Function

        Private Function Text(name As String) As String
            Return CStr(If(Ctrls(name).Value, ""))
        End Function

        Private Sub Find()
            Dim types As String = If(Text("cdoctype") = "Small Credit", "CM,PA", "IN,DM,FI")
            Dim limit As String = CDbl(Ctrls("cwriteofflimit").Value).ToString("R", Globalization.CultureInfo.InvariantCulture)
            Docs = Solomon.Kernel.Db.Rows("select refnbr, doctype, false from ARDoc where custid = @parm1 and (@parm2 = '' or cpnyid = @parm2)" &
                                          " and opendoc = 1 and rlsed = 1 and docbal > 0 and docbal <= cast(@parm3 as float8)" &
                                          " and doctype = any(string_to_array(@parm4, ',')) order by doctype, refnbr",
                                          {Text("ccustid01"), Text("ccpnyid01"), limit, types})
            Row = 0
        End Sub

        Private Sub Process()
            If Prompt(1, "Write off the selected documents?", SWIMAPI.sivMessageType.Question) <> SWIMAPI.sivMessageResponse.YES Then Return
            Dim done As List(Of Object()) = Docs.Where(Function(d) CBool(d(2))).ToList()
            For Each d As Object() In done
                Solomon.Kernel.Db.Rows("update ARDoc set docbal = 0, curydocbal = 0, opendoc = 0 where custid = @parm1 and doctype = @parm2 and refnbr = @parm3",
                                       {Text("ccustid01"), CStr(d(1)), CStr(d(0))})
            Next
            Prompt(2, done.Count & " document(s) written off.", SWIMAPI.sivMessageType.Information)
            Find()
        End Sub
    End Class

    Public Delegate Sub MessageEventHandler(MessageNumber As Integer, MessageText As String, MessageType As SWIMAPI.sivMessageType, ByRef MessageResponse As SWIMAPI.sivMessageResponse)

End Namespace
