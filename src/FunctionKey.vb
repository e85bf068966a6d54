''' <summary>
''' Function key pressed on the device.
''' </summary>
Public Enum FunctionKey As Byte
    None = 0
End Enum
