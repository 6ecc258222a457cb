' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_vendas_integracao
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_pedido As Long
        Public Property motivo_exclusao As String
    End Class

End Namespace
