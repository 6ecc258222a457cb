''' <summary>
''' Plain value type pairing an integer id with a title string.
''' </summary>
Public Structure OrdemTitulo
    Public Property id As Integer
    Public Property titulo As String
End Structure
