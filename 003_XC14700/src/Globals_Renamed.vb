Option Explicit On

Namespace XC14700
Module Globals_Renamed
''' <summary>
''' Module-level Short shared across the namespace; it stays zero until something assigns it.
''' </summary>
Public CSR_XARCOLPALSETUP As Short
    End Module
End Namespace
