''' <summary>
''' Holds one settable integer limit, MaxOffset, with no logic.
''' </summary>
Public Class TestePosicao
    Public Property MaxOffset As Integer
End Class
