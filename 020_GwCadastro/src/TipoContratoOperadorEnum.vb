Public Enum TipoContratoOperadorEnum
    CLT
    TERCEIRIZADO
    TODOS
    COMISSIONADO
    ' Members that 019 (GwVendas) names, appended at the end
    Entregador
    Operador
End Enum
