''' <summary>
''' PORCENTAGEM is 0, so an unset operator reads as a percentage.
''' </summary>
Public Enum OpcaoOperadorCalculo
    PORCENTAGEM
    REAL
    ' Members that 019 (GwVendas) names, appended at the end
    PorValor
End Enum
