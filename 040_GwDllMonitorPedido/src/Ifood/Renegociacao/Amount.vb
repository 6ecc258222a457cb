' Pairs a money value, kept as text, with its currency string.
Namespace Ifood.Renegociacao

    Public Class Amount
        Public Property value As String
        Public Property currency As String

    End Class
End Namespace
