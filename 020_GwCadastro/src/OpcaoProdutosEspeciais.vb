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
    PRODUTO_COMBO
    PRODUTO_HAMBURGUER
    ROTISSERIE
    SEMELHANTES
    TODOS
    ' A product that is none of the special kinds: its own mandatory and add-on items load as INTEIRO's.
    NaoFAZNADA = INTEIRO
End Enum
