''' <summary>
''' Event arguments carrying one device string, fixed at construction by code in this assembly.
''' </summary>
<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.AutoDual)> _
Public Class DeviceMonitorEventArgs
    Inherits EventArgs

    Public ReadOnly device As String

    Friend Sub New(ByVal device As String)
        Me.device = device
    End Sub
End Class
