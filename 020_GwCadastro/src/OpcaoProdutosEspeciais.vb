''' <summary>
''' PIZZA is 0, so an unset value of this type reads as PIZZA.
''' </summary>
Public Enum OpcaoProdutosEspeciais
    PIZZA
    COMBO
    HAMBURGUER
    RODIZIO
    MONTAGEM
    INTEIRO
    SERVICO
End Enum
