''' <summary>
''' Implicit values 0 to 5 in order; reordering changes each member's number.
''' </summary>
Public Enum OpcaoConsultaVendasEnum
    VENDAS_TODOS_PRODUTO
    VENDAS_SEM_OS_ESPECIAIS
    SOMENTE_AGRUPADOS_POR_VIRGULA
    CAIXA_DETALHA_BAIXA
    SOMENTO_NUMERO_PEDIDOS_POR_VIRGULA
    FISCAL_MESA_NUMERO_PEDIDO
    ' Names the callers use, appended so that the ones above keep their numbers.
    AGRUPADO
    AguardandoSerPaga
    CAIXA_DETALHA_MESA_NUMERO_PEDIDO
    CODIGO_CLIENTE_ATRIBUIDO
    FechamentoCaixa
    IdLoja
    NaoDefinido
    NenhumaSituacao
    PECORRER_VENDAS_ABERTA
    PRODUTOS_PAGOS
    SIMPLIFICADO
    TODAS
    TOTAL_POR_MESA_CARTAO_PEDIDO
End Enum
