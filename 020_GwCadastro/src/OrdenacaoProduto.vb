''' <summary>
''' Product sort orders numbered 0 to 3; CODIGO is 0, so an unset field means CODIGO.
''' </summary>
Public Enum OrdenacaoProduto
    CODIGO
    DESCRICAO
    ORDENACAO_MANUAL
    ORDENACAO_MANUAL_CAIXA
End Enum
