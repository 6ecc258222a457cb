Public Enum TipoContratoOperadorEnum
    CLT
    TERCEIRIZADO
    TODOS
    COMISSIONADO
End Enum
