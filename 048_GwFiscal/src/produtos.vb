''' <summary>
''' Maps the prod element with every product field held as a string, so quantities and values pass
''' through exactly as written, with no numeric parsing or rounding.
''' </summary>
<Serializable()>
Public Class produtos
    Public Property cProd() As String

    Public Property xProd() As String

    Public Property NCM() As String

    Public Property CFOP() As String

    Public Property uCom() As String

    Public Property qCom() As String

    Public Property vUnCom() As String

    Public Property vProd() As String

    Public Property indRegra() As String

    Public Property vDesc() As String

    Public Property vOutro() As String

    Public Property vItem() As String

    Public Property vRatDesc() As String

    Public Property vRatAcr() As String

End Class
