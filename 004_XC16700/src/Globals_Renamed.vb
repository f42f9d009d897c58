Option Explicit On

''' <summary>
''' Declares four public Short fields that any code in the project can share.
''' </summary>
Module Globals_Renamed
    Public CSR_XUSERCUSTLIST As Short
    Public CSR_CUSTOMER As Short
    Public CSR_USER As Short
    Public MemHandle_Spread1 As Short
End Module
