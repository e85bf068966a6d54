''' <summary>
''' Event arguments for a completed data block, holding the message type, the block's bytes and the
''' operation status converted from a raw byte.
''' </summary>
<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.AutoDual)> _
Public Class DataBlockCompleteEventArgs
    Inherits EventArgs

    Public ReadOnly buffer As Byte()

    Public ReadOnly msgtype As Byte

    Public ReadOnly OpStatus As IPADStatus

    Friend Sub New(ByVal sts As Byte, ByVal msgtype As Byte, ByVal data As Byte())
        OpStatus = CType(sts, IPADStatus)
        Me.msgtype = msgtype
        Me.buffer = data

    End Sub

End Class
