' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    ''' <summary>
    ''' Groups what is sent for one till closing of a store: idloja, numero_fechamento, three
    ''' Integer ftp fields and one list per GwOffice table of that closing, from the till openings
    ''' through payments, courtesies, discounts, stock losses, pre-closing, table transfers and
    ''' extra change to accumulated, manager and pending sales. FechamentoModel carries a list of
    ''' these next to a RetornoModel. There is no logic, and each list is Nothing until a caller or
    ''' deserializer sets it, so readers must allow for a missing table.
    ''' </summary>
    Public Class gw_abertura_caixaModel
        Public Property idloja As Long
        Public Property numero_fechamento As Long
        Public Property ftp1 As Integer
        Public Property ftp2 As Integer
        Public Property ftp3 As Integer
        Public Property gw_abertura_caixa As List(Of GwOffice.Models.gw_abertura_caixa)
        Public Property gw_caixa_detalha_acumulado As List(Of GwOffice.Models.gw_caixa_detalha_acumulado)
        Public Property gw_cartaoagrupado_historico As List(Of GwOffice.Models.gw_cartaoagrupado_historico)
        Public Property gw_controle_repique As List(Of GwOffice.Models.gw_controle_repique)
        Public Property gw_cortesia As List(Of GwOffice.Models.gw_cortesia)
        Public Property gw_desconto_produto As List(Of GwOffice.Models.gw_desconto_produto)
        Public Property gw_estoque_perdas As List(Of GwOffice.Models.gw_estoque_perdas)
        Public Property gw_pagamento_caixa As List(Of GwOffice.Models.gw_pagamento_caixa)
        Public Property gw_penduras As List(Of GwOffice.Models.gw_penduras)
        Public Property gw_preconciliacao As List(Of GwOffice.Models.gw_preconciliacao)
        Public Property gw_prefechamento As List(Of GwOffice.Models.gw_prefechamento)
        Public Property gw_produto_alteracao As List(Of GwOffice.Models.gw_produto_alteracao)
        Public Property gw_trans_mesas As List(Of GwOffice.Models.gw_trans_mesas)
        Public Property gw_troco_extra As List(Of GwOffice.Models.gw_troco_extra)
        Public Property gw_vendas_acumulado As List(Of GwOffice.Models.gw_vendas_acumulado)
        Public Property gw_vendas_gerente As List(Of GwOffice.Models.gw_vendas_gerente)
        Public Property gw_vendas_movimento_pendente As List(Of GwOffice.Models.gw_vendas_movimento_pendente)
    End Class

End Namespace
