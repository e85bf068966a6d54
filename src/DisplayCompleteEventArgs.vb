''' <summary>
''' Event arguments holding only an operation's outcome, a raw status byte converted to IPADStatus.
''' </summary>
<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.AutoDual)> _
Public Class DisplayCompleteEventArgs
    Inherits EventArgs

    Public ReadOnly OpStatus As IPADStatus

    Friend Sub New(ByVal st As Byte)
        OpStatus = CType(st, IPADStatus)
    End Sub
End Class
