Public Enum OpcaoFormasRecebimento
    PDV
    ORCAMENTO
    TODOS
    PDV_SEM_ESPECIAIS
    EXCLUIDOS
    PAGAMENTO_RETIRADA
    POS
End Enum
