''' <summary>
''' One test for each kind of data that the library hands to its callers.
''' </summary>
Public Class LibraryTests

    <Fact> _
    Public Sub CardRequestConvertsCardCodes()
        ' Status 0 is expected to come back as CardStatus.Success, while 7, which has no named
        ' member, must survive the conversion unchanged.
        Dim card As New CardData With {.CardStatus = 0, .OpStatus = 7}
        Dim e As New CardRequestCompleteEventArgs(card)
        Assert.Equal(CardStatus.Success, e.CardStatus)
        Assert.Equal(7, CInt(e.OpStatus))
    End Sub

    <Fact> _
    Public Sub DataBlockKeepsTheGivenArray()
        Dim data As Byte() = {1, 2}
        Dim e As New DataBlockCompleteEventArgs(0, 3, data)
        ' Changing the caller's array after construction and then reading 9 through e.buffer shows
        ' the event args hold that same array rather than a copy.
        data(0) = 9
        Assert.Equal(IPADStatus.Success, e.OpStatus)
        Assert.Equal(CByte(3), e.msgtype)
        Assert.Same(data, e.buffer)
        Assert.Equal(CByte(9), e.buffer(0))
    End Sub

    <Fact> _
    Public Sub DeviceStateChangeHoldsEveryByte()
        ' Each byte gets a distinct value, so a swapped field would fail its assertion.
        Dim e As New DeviceStateChangeEventArgs(0, 1, 2, &HA5, &H5A)
        Assert.Equal(DeviceState.Idle, e.NewState)
        Assert.Equal(1, CInt(e.SessionSts))
        Assert.Equal(2, CInt(e.DeviceSts))
        Assert.Equal(CByte(&HA5), e.Mfg1Sts)
        Assert.Equal(CByte(&H5A), e.Mfg2Sts)
    End Sub

    <Fact> _
    Public Sub DisplayCompleteConvertsStatus()
        Assert.Equal(4, CInt(New DisplayCompleteEventArgs(4).OpStatus))
    End Sub

    <Fact> _
    Public Sub GetKeyKeepsUnknownKeyCode()
        ' Key code 200 has no FunctionKey member, yet it must be kept as is.
        Dim e As New GetKeyCompleteEventArgs(0, 200)
        Assert.Equal(200, CInt(e.key))
        Assert.Equal(IPADStatus.Success, e.OpStatus)
    End Sub

    <Fact> _
    Public Sub ErrorsFormatTheirMessages()
        Assert.Equal("Msg:x", IPADException.GenerateError("x").Message)
        ' The last P/Invoke error is set just before the call that reads it, and the expected
        ' message shows it zero-padded to eight digits.
        Runtime.InteropServices.Marshal.SetLastPInvokeError(5)
        Assert.Equal("Msg:x WinEr:00000005", IPADException.GenerateWithWinError("x").Message)
    End Sub

    <Fact> _
    Public Sub DeviceMonitorCarriesWhatItWasGiven()
        Assert.Equal("/dev/ipad", New DeviceMonitorEventArgs("/dev/ipad").device)
        Assert.Equal("gone", New DeviceMonitorException("gone").Message)
    End Sub

End Class
