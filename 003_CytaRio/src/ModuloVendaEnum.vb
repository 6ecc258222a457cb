''' <summary>
''' MESA is 0 and the default; values follow declaration order up to 5.
''' </summary>
Public Enum ModuloVendaEnum
    MESA
    BALCAO
    CARTAO
    DELIVERY
    BILHETEIRO
    ORCAMENTO
    ' Names the callers use, appended so that the ones above keep their numbers.
    BALCÃO
    Bilheteria
    CARTAO_MESA
    CARTÃO
    COMANDA
    COMANDA_ELETRONICA
    COMERCIAL
    ECOMMERCE
    fechamento_posterior_pdv
    FINALIZACAO
    LancamentoProdutos
    LANCHONETE
    MODULO_CAIXA
    MONITOR_DE_PEDIDOS
    Nenhum
    PDV
    Pedido
    pos
    RECREACAO
    RESTAURANTE
    Resturante
    SELF_SERVICE
    venda
    VENDA_RAPIDA
    VENDAS_CAIXA
End Enum
