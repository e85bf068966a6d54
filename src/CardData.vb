''' <summary>
''' Raw card and operation status codes of a card request.
''' </summary>
Public Structure CardData
    Public CardStatus As Byte
    Public OpStatus As Byte
End Structure
