''' <summary>
''' Status of a completed device operation.
''' </summary>
Public Enum IPADStatus As Byte
    Success = 0
End Enum
