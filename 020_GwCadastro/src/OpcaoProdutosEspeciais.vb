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
    ' Members that 019 (GwVendas) names, appended at the end
    CombosDivisoes
    HAMBURGER
    MONTAR_COMBO
    NOTEBOOK
    NaoFAZNADA
    PRODUTO_COMBO
    PRODUTO_HAMBURGUER
    ROTISSERIE
    SEMELHANTES
    TODOS
End Enum
