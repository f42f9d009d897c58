Option Explicit On

''' <summary>
''' Declares seven public Short fields that any code in the project can share; each starts at zero
''' until some code assigns it.
''' </summary>
Module Globals_Renamed
    Public CSR_XNOTECONTACT As Short
    Public CSR_Address As Short
    Public CSR_Customer As Short
    Public CSR_SOAddress As Short
    Public CSR_XSIAddrEXT As Short
    Public CSR_CustContact As Short
    Public CSR_XCUSTEXT As Short
End Module
