' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_estacionamento
        Public Property id As Long
        Public Property idloja As String
        Public Property ticket_placa As String
        Public Property numero_pedido As String
        Public Property valor_total As Decimal
        Public Property valor_subtotal As Decimal
        Public Property desconto As Decimal
        Public Property permanencia_minutos As Integer
        Public Property mesa_cartao As String
        Public Property nome_convenio As String
        Public Property solicitar_veiculo As String
        Public Property calculado As Integer
        Public Property json As String
        Public Property datahora_entrada As Date
        Public Property datahora_saida As Date
        Public Property datahora_tolerancia As Date
    End Class

End Namespace
