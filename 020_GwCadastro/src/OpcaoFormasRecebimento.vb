Public Enum OpcaoFormasRecebimento
    PDV
    ORCAMENTO
    TODOS
    PDV_SEM_ESPECIAIS
    EXCLUIDOS
    PAGAMENTO_RETIRADA
    POS
    ' Members that 019 (GwVendas) names, appended at the end
    CREDITO_CLIENTE
    FORMA_RECEBIMENTO_COMPLETO
    FormasPagamento
    PagamentoParcial
    Recebimento
    TODAS
End Enum
