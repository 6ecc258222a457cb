''' <summary>
''' Lists the requests the fiscal manager can receive: SAT activation, binding, status, receipt
''' issue and cancellation, and NFC-e issue, cancellation and number voiding, plus return and order
''' approval. Values are implicit from zero, so appending keeps existing numbers.
''' </summary>
Public Enum OpcaoSolicitacaoGerenciadorFiscalEnum
    SAT_ATIVO
    SAT_VINCULACAO
    SAT_STATUS_OPERACIONAL
    SAT_CUPOM_FISCAL
    SAT_CANCELAMENTO_CUPOM
    SAT_OBTER_CODIGO_VINCULACAO
    GERENCIADOR_ATIVO
    NFE_SERVICO_ATIVO
    NFE_EMISSAO_CUPOM
    NFE_CANCELAMENTO_CUPOM
    NFE_INUTILIZACAO
    SAT_EMISSAO_CUPOM_ANTIGA
    RETORNO
    APROVACAO_PEDIDO
    ' Members that 019 (GwVendas) names, appended at the end
    CancelaCupomFiscal
    CancelarNFCE
    CancelarSAT
    EnviarCupomFiscal
    FC
    GerServiceOperational
    GerenciadorVersao
    STATUS_CONEXAO_MODEM_SAT
    STATUS_SERVICO_NFCE
    SatIsActive
    SefazStatus
    VERIFICAR_GERENCIADOR
    WrapperInutiliza
End Enum
