''' <summary>
''' State of the device.
''' </summary>
Public Enum DeviceState As Byte
    Idle = 0
End Enum
