''' <summary>
''' State of the device's session.
''' </summary>
Public Enum SessionState As Byte
    Idle = 0
End Enum
