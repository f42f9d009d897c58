' Gathers program-wide shared state and the Win32 plumbing for the standard Open and Save file
' dialogs: the OFN_ flag bits, two preset flag combinations, the OPENFILENAME layout, and Declare
' bindings into comdlg32 and kernel32. A caller fills the shared OFN structure and puts one of the
' preset flag sets in its flags field. It then passes the structure by reference to
' GetOpenFileName or GetSaveFileName, which write the chosen path back into that same structure.
' Everything here is Public in a Module, so every form in the program reads and writes the same
' single copies.
#Region " Imports Statements "

Imports System.Runtime.InteropServices
Imports Solomon.Kernel

#End Region

Module Globals_Renamed

#Region " Variable and Constant Declarations "

#Region " Other Declarations "
	Public CSR_XTEMPLD As Short
	Public CSR_XTEMPL As Short
#End Region

#End Region

#Region " Global memory Handles "

#End Region

#Region " Windows API Declarations "

#Region " Windows Constant Declarations "
	''' <summary>
	''' Path buffer size in characters, equal to the Windows MAX_PATH limit of 260.
	''' </summary>
	Public Const OFS_MAXPATHNAME As Integer = 260

	''' <summary>
	''' Each OFN_ flag is a distinct power of two, so flags combine with Or and are tested with And.
	''' </summary>
	Public Const OFN_READONLY As Integer = &H1I
	Public Const OFN_OVERWRITEPROMPT As Integer = &H2I
	Public Const OFN_HIDEREADONLY As Integer = &H4I
	Public Const OFN_NOCHANGEDIR As Integer = &H8I
	Public Const OFN_SHOWHELP As Integer = &H10I
	Public Const OFN_ENABLEHOOK As Integer = &H20I
	Public Const OFN_ENABLETEMPLATE As Integer = &H40I
	Public Const OFN_ENABLETEMPLATEHANDLE As Integer = &H80I
	Public Const OFN_NOVALIDATE As Integer = &H100I
	Public Const OFN_ALLOWMULTISELECT As Integer = &H200I
	Public Const OFN_EXTENSIONDIFFERENT As Integer = &H400I
	Public Const OFN_PATHMUSTEXIST As Integer = &H800I
	Public Const OFN_FILEMUSTEXIST As Integer = &H1000I
	Public Const OFN_CREATEPROMPT As Integer = &H2000I
	Public Const OFN_SHAREAWARE As Integer = &H4000I
	Public Const OFN_NOREADONLYRETURN As Integer = &H8000I
	Public Const OFN_NOTESTFILECREATE As Integer = &H10000I
	Public Const OFN_NONETWORKBUTTON As Integer = &H20000I
	Public Const OFN_NOLONGNAMES As Integer = &H40000I
	Public Const OFN_EXPLORER As Integer = &H80000I
	Public Const OFN_NODEREFERENCELINKS As Integer = &H100000I
	Public Const OFN_LONGNAMES As Integer = &H200000I

	''' <summary>
	''' These three are plain values 0 to 2, not bit flags; OFN_SHAREFALLTHROUGH equals
	''' OFN_OVERWRITEPROMPT, so Or-ing them into flags would set an unrelated bit.
	''' </summary>
	Public Const OFN_SHAREFALLTHROUGH As Integer = 2
	Public Const OFN_SHARENOWARN As Integer = 1
	Public Const OFN_SHAREWARN As Integer = 0

	''' <summary>
	''' The seven bits sum to &amp;H183A04. With OFN_ALLOWMULTISELECT and OFN_EXPLORER together, the
	''' dialog returns the folder followed by null-separated file names in sFile, so nMaxFile must
	''' leave room for several names.
	''' </summary>
	Public Const OFS_FILE_OPEN_FLAGS As Integer = OFN_EXPLORER Or OFN_NODEREFERENCELINKS Or OFN_ALLOWMULTISELECT Or OFN_CREATEPROMPT Or OFN_FILEMUSTEXIST Or OFN_HIDEREADONLY Or OFN_PATHMUSTEXIST
	''' <summary>
	''' The bits sum to &amp;H180806. Multiselect is off, and OFN_OVERWRITEPROMPT makes the dialog
	''' ask for confirmation when the chosen file already exists.
	''' </summary>
	Public Const OFS_FILE_SAVE_FLAGS As Integer = OFN_EXPLORER Or OFN_NODEREFERENCELINKS Or OFN_OVERWRITEPROMPT Or OFN_HIDEREADONLY Or OFN_PATHMUSTEXIST

	''' <summary>
	''' Message a dialog hook procedure receives once before the dialog shows; it only matters when
	''' OFN_ENABLEHOOK is set and fnHook points to such a procedure.
	''' </summary>
	Public Const WM_INITDIALOG As Short = &H110S
#End Region

	''' <summary>
	''' Single shared instance, so fields set by an earlier dialog call remain; a caller must reset
	''' each field it relies on before the next call.
	''' </summary>
	Public OFN As OPENFILENAME
#Region " Structure Declarations "
	''' <summary>
	''' Field order and types follow the Win32 OPENFILENAME layout, which the API reads by position,
	''' so fields cannot be reordered. nStructSize must hold the marshalled size of this structure,
	''' and the three trailing fields make it the extended form.
	''' </summary>
	Public Structure OPENFILENAME
		'--- DWord ---
		Dim nStructSize As Integer
		Dim hWndOwner As Integer
		Dim hInstance As Integer        '/* instance handle of.EXE that contains cust. dlg. template */
		'--- String ---
		Dim sFilter As String        '/* buff u' containreg pairs of null term. filter strings */
		'--- String ---
		Dim sCustomFilter As String  '/* buff containing clue of initial filter pair for save *.* etc. */
		Dim nMaxCustFilter As Integer
		Dim nFilterIndex As Integer     '/* out value of the pair to use to initialize custom fltr */
		'--- String ---
		Dim sFile As String
		''' <summary>
		''' Capacity in characters of sFile; the API writes no more than this, so sFile must already
		''' be at least this long.
		''' </summary>
		Dim nMaxFile As Integer
		'--- String ---
		Dim sFileTitle As String
		Dim nMaxTitle As Integer
		'--- String ---
		Dim sInitialDir As String
		Dim sDialogTitle As String
		Dim flags As Integer        '/* see OFN_* constants for flag bit defs. */
		'--- Word ---
		Dim nFileOffset As Short
		Dim nFileExtension As Short
		'--- String ---
		Dim sDefFileExt As String
		Dim nCustData As Integer
		Dim fnHook As Integer
		'--- String ---
		Dim sTemplateName As String
		Dim pvReserved As Integer
		Dim dwReserved As Integer
		Dim FlagsEx As Integer
	End Structure
#End Region

	''' <summary>
	''' A Declare with an A alias marshals strings as ANSI. Both functions return nonzero when the
	''' user confirms a file and zero on cancel or error.
	''' </summary>
	Public Declare Function GetSaveFileName Lib "comdlg32" Alias "GetSaveFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer
	Public Declare Function GetOpenFileName Lib "comdlg32" Alias "GetOpenFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer
	''' <summary>
	''' Writes the short form of lpszLongPath into lpszShortPath, which must be pre-sized to
	''' cchBuffer characters. It returns the length written, the size needed if the buffer is too
	''' small, or zero on failure.
	''' </summary>
	Public Declare Function GetShortPathName Lib "kernel32" Alias "GetShortPathNameA" (ByVal lpszLongPath As String, ByVal lpszShortPath As String, ByVal cchBuffer As Integer) As Integer

	Private Const SW_SHOWNORMAL As Short = 1

	Public MemHandle_Spread1 As Short
#End Region

End Module
