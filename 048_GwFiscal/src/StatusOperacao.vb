Public Enum StatusOperacao
    EMITIDO
    CANCELADO
    TODOS
    PENDENTE
    REJEICAO
    CONEXAO
    ERRO
    OFF_LINE

End Enum
