Option Explicit On

''' <summary>
''' Declares two public Short fields that any code in the project can share.
''' </summary>
Module Globals_Renamed
    Public CSR_XSSREG As Short
    Public MEMHANDLE_Spread1 As Short
End Module
