''' <summary>
''' Holds the inputs of one request as plain auto-properties, from the Soliciatcao option and
''' register, order and operator data to amounts, session, activation code, Serie with Inicio and
''' Final, Motivo, MesaCartao, Desconto and Acrescimo. It has no logic, so each property keeps its
''' type's default until a caller sets it.
''' </summary>
Public Class cls_requisicao

    Property Soliciatcao As GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum
    Property NumeroCaixa As Integer
    Property NumeroPedido As Integer
    Property CodigoOperador As Integer
    Property NomeOperador As String
    Property SetorVenda As SetorVendaEnum
    Property ValorServico As Double
    Property NovoCodigo As Double
    Property Sessao As Integer
    Property CodigoAtivacao As String
    Property PossuiDados As Boolean
    Property Serie As Integer
    Property Inicio As Integer
    Property Final As Integer
    Property Motivo As String
    Property MesaCartao As Integer
    Property Desconto As Decimal
    Property Acrescimo As Decimal
End Class
