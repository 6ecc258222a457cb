' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_fiscal
        Public Property id As Long
        Public Property idloja As Long
        Public Property chave_nfe_nfce As String
        Public Property numero_pedido As Long
        Public Property caminho_servidor As String
        Public Property codigo_operador As Long
        Public Property datahora_operacao As Date
        Public Property valor As Decimal
    End Class

End Namespace
