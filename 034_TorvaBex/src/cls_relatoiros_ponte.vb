''' <summary>
''' Groups one instance of each report class as public fields, all created when the bundle is
''' constructed, so callers reach every report through one object. Each report keeps its filters in
''' its own properties, so settings made through one bundle persist for later calls on it.
''' </summary>
Public Class cls_relatoiros_ponte

    Public VendasProdutos As New cls_relatorios_produtos_vendidos
    Public Recebimentos As New cls_relatorios_recebimentos
    Public Penduras As New cls_relatorio_penduras
    Public PagamentosRetiradas As New cls_relatorios_pagamentos_retiradas
    Public Troco As New cls_relatorios_troco_extra
    Public Cortesias As New cls_relatorios_cortesias
    Public Repique As New cls_relatorios_repique
    Public CartoesAgrupados As New cls_relatorios_cartoes_agrupados
    Public TransferenciaMesaCartao As New cls_relatorios_transferencia_mesa_cartao
    Public BloqueioMesaCartao As New cls_relatorios_cartoes_bloqueados
    Public CalculoParcial As New cls_relatorios_calculo_parcial
    Public MapaSalaoConfiguracao As New cls_relatorios_mapa_mesa_cartao
    Public Perdas As New cls_relatorio_produtos_perdas
    Public HistoricoAlteracaoProduto As New cls_relatorio_produtos_alteracao

End Class
