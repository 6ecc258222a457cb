' Stand-in for the NFC card reader (a device that is not rebuilt): no reader is attached, so no card is ever read.
''' <summary>
''' The NFC card reader.
''' </summary>
Public Class NFC

    ''' <summary>The serial of the card on the reader, or "" when no card is read.</summary>
    Public Function GetNumberCard() As String
        Return ""
    End Function

End Class
