''' <summary>
''' Wraps the CardData from a finished card request for event handlers, exposing its card status and
''' operation status fields converted to the CardStatus and IPADStatus enums.
''' </summary>
<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.AutoDual)> _
Public Class CardRequestCompleteEventArgs
    Inherits EventArgs

    Public ReadOnly card As CardData

    Friend Sub New(ByVal card As CardData)
        Me.card = card
    End Sub

    Public ReadOnly Property CardStatus() As CardStatus
        Get
            Return CType(Me.card.CardStatus, CardStatus)
        End Get
    End Property

    Public ReadOnly Property OpStatus() As IPADStatus
        Get
            Return CType(Me.card.OpStatus, IPADStatus)
        End Get
    End Property

End Class
