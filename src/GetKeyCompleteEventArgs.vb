''' <summary>
''' Event arguments for a finished key request, with raw status and key bytes converted to
''' IPADStatus and FunctionKey.
''' </summary>
<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.AutoDual)> _
Public Class GetKeyCompleteEventArgs
    Inherits EventArgs


    Public ReadOnly key As FunctionKey

    Public ReadOnly OpStatus As IPADStatus

    Friend Sub New(ByVal sts As Byte, ByVal key As Byte)
        OpStatus = CType(sts, IPADStatus)
        Me.key = CType(key, FunctionKey)
    End Sub
End Class
