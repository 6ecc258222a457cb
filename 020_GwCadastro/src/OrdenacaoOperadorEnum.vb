''' <summary>
''' Operator sort orders: CODIGO is 0, the default of an unset field, and NOME is 1.
''' </summary>
Public Enum OrdenacaoOperadorEnum
    CODIGO
    NOME
End Enum
