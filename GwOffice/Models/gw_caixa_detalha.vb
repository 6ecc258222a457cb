' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_caixa_detalha
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_pedido As Long
        Public Property valor As Decimal
        Public Property numero_voucher As String
        Public Property tef_CodigoRedeAutorizada As String
        Public Property integracao_codigo_pagamento As String
        Public Property desconto As Decimal
    End Class

End Namespace
