Public Enum StatusOperacao
    EMITIDO
    CANCELADO
    TODOS
    PENDENTE
    REJEICAO
    CONEXAO
    ERRO
    OFF_LINE

    ' Members that 019 (GwVendas) names, appended at the end
    Autorizada
    Normal
    Pedido_Cancelado
End Enum
