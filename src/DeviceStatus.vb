''' <summary>
''' Status of the device.
''' </summary>
Public Enum DeviceStatus As Byte
    OK = 0
End Enum
