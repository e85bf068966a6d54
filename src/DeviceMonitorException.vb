''' <summary>
''' Application exception raised with a caller-supplied message, passed unchanged to the base
''' ApplicationException.
''' </summary>
<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.AutoDual)> _
Public Class DeviceMonitorException
    Inherits ApplicationException

    Public Sub New(ByVal aMessage As String)
        MyBase.New(aMessage)
    End Sub

End Class
