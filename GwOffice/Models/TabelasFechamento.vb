' Rows of the tables that a cash closing carries (FechamentoModel): the provider sends and receives them as JSON.
Namespace Models

    Public Class gw_cartaoagrupado_historico
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_controle_repique
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_cortesia
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_desconto_produto
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_estoque_perdas
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_pagamento_caixa
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_penduras
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_preconciliacao
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_prefechamento
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_produto_alteracao
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_trans_mesas
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_troco_extra
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_vendas_acumulado
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_vendas_gerente
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

    Public Class gw_vendas_movimento_pendente
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

End Namespace
