''' <summary>
''' Status of the card in a card request.
''' </summary>
Public Enum CardStatus As Byte
    Success = 0
End Enum
