''' <summary>
''' Pairs a zone description with its fee as a Decimal.
''' </summary>
Public Class ConfigMapaModel
    Public Property DescricaoZona As String
    Public Property ValorTaxa As Decimal

End Class
