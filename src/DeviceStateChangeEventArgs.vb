<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.AutoDual)> _
Public Class DeviceStateChangeEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' New State
    ''' </summary>
    Public ReadOnly NewState As DeviceState

    ''' <summary>
    ''' Session Status
    ''' </summary>
    Public ReadOnly SessionSts As SessionState

    ''' <summary>
    ''' Device Status
    ''' </summary>
    Public ReadOnly DeviceSts As DeviceStatus

    ''' <summary>
    ''' Manufacture Status 1
    ''' </summary>
    Public ReadOnly Mfg1Sts As Byte

    ''' <summary>
    ''' Manufacture Status 2
    ''' </summary>
    Public ReadOnly Mfg2Sts As Byte

    Friend Sub New(ByVal st As Byte, ByVal sessts As Byte, ByVal devsts As Byte, _
        ByVal mfg1sts As Byte, ByVal mfg2sts As Byte)
        ' These casts are not range-checked, so a status byte the enum doesn't define keeps its
        ' number instead of failing.
        NewState = CType(st, DeviceState)
        SessionSts = CType(sessts, SessionState)
        DeviceSts = CType(devsts, DeviceStatus)
        ' Manufacturer status bytes are passed through unchanged, with no enum applied.
        Me.Mfg1Sts = mfg1sts
        Me.Mfg2Sts = mfg2sts
    End Sub

End Class
