' Builds a PDF statement for one customer by running the statement report screen in export mode.
' Every constructor clears the error state and calls SetVarsToRunStatements, which picks the
' report format from rptformat and finds its report file under the root's Usr_Rpts or AR folder.
' The customerID constructor or SetPDFStatementFileNames then fixes the export name and path,
' which CreatePDFFile needs, so one of them must run first. Failures come back through ErrorFlag
' and LastErrorMsg rather than exceptions, and the lookups use the module-level bRptFormat buffer
' and CSR_RPTFORMAT cursor, so InitRptFormat must have opened that cursor.
Imports Microsoft.Win32
Imports System.Text.RegularExpressions
Imports Solomon.Kernel

Public Class PDFfileCreator

#Region "Const Variable declarations"
    Public Const kCRYSTALReportExt As String = ".rpt"
    Public Const kSTATEMENTPrefix As String = "stmtReport_"
#End Region

#Region "Properties Variabble declarations"
    Property LastErrorMsg As String
    Property ErrorFlag As Boolean
    Property TestingState As Boolean
    Property stmtScreenID As String
    Property stmtFormatID As String
    Property stmtFileNameOnly As String
    Property stmtFileNameAndPath As String
    Property stmtPDFExportFileName As String
    Property stmtPDFExportFileNameAndPath As String
#End Region

#Region "Constructors"
    Public Sub New(ByVal setTestingFlag As Boolean)
        ResetVars()
        TestingState = setTestingFlag
    End Sub

    Public Sub New()
        ResetVars()
    End Sub

    Public Sub New(ByVal customerID As String)
        ResetVars()
        SetPDFStatementFileNames(customerID)
    End Sub

    ''' <summary>
    ''' Every constructor starts here, so each new instance queries rptformat once.
    ''' </summary>
    Private Sub ResetVars()
        ErrorFlag = False
        LastErrorMsg = String.Empty
        SetVarsToRunStatements()
    End Sub
#End Region

#Region "Main Methods use for createin PDF files"
    Public Sub SetPDFStatementFileNames(ByVal customerID As String)
        Dim ExportFileName As String = String.Empty
        Dim ExportFileNameAndPath As String = String.Empty
        GeneratePDFStatementBaseFileNameUsingCustID(customerID, ExportFileName, ExportFileNameAndPath)
        stmtPDFExportFileName = ExportFileName
        stmtPDFExportFileNameAndPath = ExportFileNameAndPath
    End Sub

    Public Sub GeneratePDFStatementBaseFileNameUsingCustID(ByVal customerID As String, ByRef ExportFileName As String, ByRef ExportFileNameAndPath As String)
        Dim slRootPath As String = GetSLRootPath()
        ' Example: customer "AB-12 3" gives stmtReport_AB123.pdf in the AR Collections folder
        ' below the root path; the folder is not created here.
        ExportFileName = kSTATEMENTPrefix & AlphaNumericOnly(customerID) & ".pdf"
        ExportFileNameAndPath = slRootPath & "garrobex\AR Collections\" & ExportFileName
    End Sub

    ''' <summary>
    ''' Removes every character outside ASCII letters and digits, including spaces, underscores and
    ''' accented letters.
    ''' </summary>
    Public Shared Function AlphaNumericOnly(str As String) As String
        Return Regex.Replace(str, "[^a-zA-Z0-9]", "")
    End Function

    ''' <summary>
    ''' Recovers the ID by removing ".pdf" and the prefix from the name, then compares it with the
    ''' stripped customerID. Example: "C-100" and stmtReport_C100.pdf both yield C100 and match; the
    ''' comparison is case-sensitive.
    ''' </summary>
    Private Function isFileNameMatchedToCustomerID(ByVal customerID As String, ByVal fileN As String) As Boolean
        Dim custIDFromFileName As String = fileN.Replace(".pdf", "")
        custIDFromFileName = custIDFromFileName.Replace(kSTATEMENTPrefix, "")
        If AlphaNumericOnly(customerID) = custIDFromFileName Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Deletes any earlier export first and only then checks that the stored export name belongs to
    ''' this customer, so the old file is gone even when the check fails.
    ''' </summary>
    Public Function CreatePDFFile(ByVal customerID As String) As Boolean
        Dim errMessage As String = String.Empty
        If DeleteFile(stmtPDFExportFileNameAndPath, errMessage) Then
            Dim custIDArgs As String = ""
            ' Selection formula that limits the report to this one customer in AR08600_Wrk.
            custIDArgs = "{AR08600_Wrk.custid} IN (" & SParm(customerID) & ")"
            If isFileNameMatchedToCustomerID(customerID, stmtPDFExportFileName) = False Then
                ErrorFlag = True
                LastErrorMsg = "Validation Failed.  Customer ID doesn't match File Name."
                Return False
            Else
                ' Each value is followed by its switch name and joined with PRMSEP: screen to run,
                ' format, filter, export path, and export format 0.
                Dim PDFfile As String = stmtScreenID & "/RUN" & PRMSEP & stmtFormatID & "/FORMAT" & PRMSEP & custIDArgs & "/WHERE" & PRMSEP & stmtPDFExportFileNameAndPath & "/EXPFILENAME" & PRMSEP & "0" & "/EXPFORMAT"
                Try
                    ' Waits for the launched screen to finish; only an exception from this call
                    ' counts as failure, so a run that writes no file still returns True.
                    CallApplicWait("ROI", PDFfile)
                    Return True
                Catch ex As Exception
                    ErrorFlag = True
                    LastErrorMsg = ex.Message
                    Return False
                End Try
            End If
        Else
            LastErrorMsg = errMessage
            ErrorFlag = True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reads the install root from HKLM and adds a trailing backslash. Any exception while reading
    ''' is swallowed, so a missing key gives an empty root and every path built from it becomes
    ''' relative.
    ''' </summary>
    Public Shared Function GetSLRootPath() As String
        Dim slRoot As String = String.Empty
        Const SLRegistryPath As String = "Software\Microsoft\DynamicsSL"
        Const SLParantDir As String = "ParentDirectory"
        Try
            slRoot = CStr(Registry.LocalMachine.OpenSubKey(SLRegistryPath).GetValue(SLParantDir))
            If Not slRoot.EndsWith("\") Then slRoot &= "\"
        Catch ex As Exception
        End Try
        Return slRoot
    End Function

    ''' <summary>
    ''' Fills stmtScreenID, stmtFormatID, stmtFileNameOnly and stmtFileNameAndPath. The
    ''' ARCOLLECTIONS format for screen 08600 is preferred; otherwise the row for that screen with
    ''' the lowest displayindex is used.
    ''' </summary>
    Public Sub SetVarsToRunStatements()
        Dim screenCRfilename As String = String.Empty
        Dim defaultFormatname As String = String.Empty
        Dim slRootPath As String = GetSLRootPath()
        Dim s As String

        stmtScreenID = kSCREENIDFORARSTATEMENTS

        '================ Get the default format and report name for the screen.
        s = String.Format("select * from rptformat where reportnbr = '{0}' and formatname = '{1}'", kSCREENIDFORARSTATEMENTS, kDEFAULTFORMATNAMEFOREMAILSTATEMENTS)

        ' Reset the shared buffer from the never-filled nRptFormat so fields from an earlier fetch
        ' don't survive a query that finds nothing.
        bRptFormat.CopyClass(nRptFormat)
        serr1 = SqlFetch1(CSR_RPTFORMAT, s, bRptFormat)
        With bRptFormat
            ' Any status other than 9 is taken as a row found.
            If serr1 <> 9 Then
                'We found it store the filename
                stmtFileNameOnly = .FileName.Trim()
                stmtFormatID = .FormatName.Trim()
            Else
                'Fall back to the first format stored for the screen.
                s = String.Format("select * from rptformat where reportnbr = '{0}' order by displayindex asc ", kSCREENIDFORARSTATEMENTS)
                bRptFormat.CopyClass(nRptFormat)
                serr1 = SqlFetch1(CSR_RPTFORMAT, s, bRptFormat)
                With bRptFormat
                    If serr1 <> 9 Then
                        stmtFormatID = .FormatName.Trim()
                        stmtFileNameOnly = .FileName.Trim()
                    Else
                        stmtFileNameOnly = String.Empty
                    End If
                End With
            End If
        End With


        '================= Get the path to check if the file exist.
        If stmtFileNameOnly.Length > 0 Then
            ' Example: name ARSTMT becomes ARSTMT.rpt, checked first at root Usr_Rpts\ARSTMT.rpt
            ' and then at root AR\ARSTMT.rpt; the Usr_Rpts copy wins, and if neither exists the
            ' path is left empty.
            stmtFileNameOnly &= kCRYSTALReportExt
            Dim fullFileName As String = slRootPath & "Usr_Rpts\" & stmtFileNameOnly
            If Not System.IO.File.Exists(fullFileName) Then
                fullFileName = slRootPath & "AR\" & stmtFileNameOnly
                If System.IO.File.Exists(fullFileName) Then
                    'File is on the AR folder
                    stmtFileNameAndPath = fullFileName
                Else
                    stmtFileNameAndPath = String.Empty
                End If
            Else
                'File is on the user folder
                stmtFileNameAndPath = fullFileName
            End If
        Else
            stmtFileNameAndPath = String.Empty
        End If

    End Sub
#End Region

#Region "Main methods for running Statements"
    ''' <summary>
    ''' Shared version of the same two-step lookup that returns only the report path, or an empty
    ''' string, and sets no instance properties; it still overwrites the module-level bRptFormat
    ''' buffer.
    ''' </summary>
    Public Shared Function GetARStatementFileNameAndPath() As String
        Dim screenCRfilename As String = String.Empty
        Dim defaultFormatname As String = String.Empty

        Dim s As String

        '================ Get the default format and report name for the screen.
        s = String.Format("select * from rptformat where reportnbr = '{0}' and formatname = '{1}'", kSCREENIDFORARSTATEMENTS, kDEFAULTFORMATNAMEFOREMAILSTATEMENTS)


        bRptFormat.CopyClass(nRptFormat)
        serr1 = SqlFetch1(CSR_RPTFORMAT, s, bRptFormat)
        With bRptFormat
            If serr1 <> 9 Then
                'We found it store the filename
                screenCRfilename = .FileName.Trim()
            Else
                'Fall back to the first format stored for the screen.
                s = String.Format("select * from rptformat where reportnbr = '{0}' order by displayindex asc ", kSCREENIDFORARSTATEMENTS)
                bRptFormat.CopyClass(nRptFormat)
                serr1 = SqlFetch1(CSR_RPTFORMAT, s, bRptFormat)
                With bRptFormat
                    If serr1 <> 9 Then
                        screenCRfilename = .FileName.Trim()
                    Else
                        screenCRfilename = String.Empty
                    End If
                End With
            End If
        End With


        '================= Get the path to check if the file exist.
        If screenCRfilename.Length > 0 Then
            Dim slRootPath As String = GetSLRootPath()
            Dim fullFileName As String = slRootPath & "Usr_Rpts\" & screenCRfilename.Trim & kCRYSTALReportExt
            If Not System.IO.File.Exists(fullFileName) Then
                fullFileName = slRootPath & "AR\" & screenCRfilename.Trim & kCRYSTALReportExt
                If System.IO.File.Exists(fullFileName) Then
                    'File is on the AR folder
                    Return fullFileName
                Else
                    Return String.Empty
                End If
            Else
                'File is on the user folder
                Return fullFileName
            End If
        Else
            Return String.Empty
        End If

    End Function

#End Region

End Class
