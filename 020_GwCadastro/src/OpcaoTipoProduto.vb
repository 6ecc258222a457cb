''' <summary>
''' Product type options: ESTOQUE is 0, so unset fields read as ESTOQUE, and SERVICO is 3.
''' </summary>
Public Enum OpcaoTipoProduto
    ESTOQUE
    VENDA
    TODOS
    SERVICO
End Enum
