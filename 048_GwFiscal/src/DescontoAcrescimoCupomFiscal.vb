''' <summary>
''' Marks whether a receipt adjustment is a discount or a surcharge.
''' </summary>
Public Enum DescontoAcrescimoCupomFiscal
    DESCONTO
    ACRESCIMO
End Enum
