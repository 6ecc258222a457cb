' Enumerations of the configuration library that the suite names as MireVel.X (or bare, through Imports MireVel).

''' <summary>
''' The sector of the program that asks for a print. The stored text is the member name, so the
''' members run 0 to n-1 without gaps (cls_dados_consulta_impressora looks names up by that range).
''' </summary>
Public Enum SetorSolicitacaoImpressaoEnum
    Nenhum
    CAIXA
    TABLET
    MT
    InternoVenda
    Externo
    Configuracao
    Formularios
    Etiquetadora
    SETOR_CAIXA
    BALCONISTA
    Producao
    nao_fiscal
    Belnonex
    EvraFen
    DELIVERY
    AUTO_ATENDIMENTO
    FINALIZACAO_TABLET
    EXPEDICAO_MONITOR_GW
    Todos
End Enum

''' <summary>
''' The printer role that a print goes to (till, production sector, dispatch...). Members run 0 to
''' n-1 without gaps.
''' </summary>
Public Enum SetorOperacaoImpressaoEnum
    CAIXA
    PRODUCAO
    PRODUCAO_COPIA
    PRODUCAO_CONTINGENCIA
    BOQUETA
    EXPEDICAO
    EXPEDICAO_COPIA
    IMPRESSAO
    impressao_nao_fiscal
    IMPRIME_CAIXA
    IMPRESSAO_GERAL_SISTEMA
    SETOR_VENDAS
    COZINHA
    DESPACHO
    TABLET
    Mesa
    Copia
    Contingencia
    Todos
End Enum

''' <summary>
''' The document or action that a print request carries. Members run 0 to n-1 without gaps.
''' </summary>
Public Enum OperacaoSolicitadaImpressaoEnum
    NORMAL
    IMPRIME_PEDIDO
    VendaProduto
    VENDA_ENTRADA_MESA_CARTAO
    CONTA_ACUMULADA
    IMPRESSAO_PRE_CONTA
    I_COMPLETA
    Fechamento
    reimpressao_fechamento_caixa
    IMPRESSAO_FECHAMENTO_PERIODO
    ExpedicaoDelivery
    ExpedicaoDeliveryFast
    EXPEDICAO_VENDA
    IMPRESSAO_EXPEDICAO
    IMPRESSAO_CUPOM_EXPEDICAO
    IMPRESSAO_CUPOM_PRINCIPAL
    IMPRESSAO_CUPOM_FINALIZACAO
    IMPRESSAO_CUPOM_CUPOM_NFCE
    CupomFiscalNFCE
    GERA_NFCe
    ReimprimirCupomFiscalNFCe
    REIMPRIMIR_NFCE
    ReimprimirCupomFiscalSAT
    REIMPRIMIR_CUPOM_FISCAL_SAT
    CupomNaoFiscalVinculado
    CancelamentoCupomNaoFiscal
    CANCELA_CUPOM
    CANCELAMENTO_PRODUCAO
    TRANSFERENCIA_POSICAO
    TIQUETE_IMPRESSAO_GERAL
    IMPRESSAO_SOLICITADA
    AbreGaveta
    ABERTURA_GAVETA
    PaginaTeste
    TesteImpressora
    Teste
    Test
End Enum

''' <summary>
''' Which printer of a sector takes the job: the main one (Matriz is the same), its copy or its
''' contingency printer.
''' </summary>
Public Enum MasterCopiaContingenciaEnum
    Master
    Copia
    Contingencia
    Matriz = Master
End Enum

''' <summary>How a printer is reached: a Windows spooler name (RAW), a network address (TCP) or a serial port (COM).</summary>
Public Enum TipoConexaoImpressoraEnum
    RAW
    TCP
    COM
End Enum

''' <summary>
''' The fiscal issuer that the till uses. Names that callers write for the same issuer share its
''' value.
''' </summary>
Public Enum ModeloEmissor
    NENHUM
    ECF
    SAT
    NFCE
    NFE
    NFS
    NFCE_SAT
    NFe_NFCe
    paf
    MODELO_GERENCIAL_BEMATECH
    CF_ECF_BEMATECH
    RIOSOFT_LIVRE
    ModoEscPos
    ModoMonitor
    ExternoEmiteMDFE
    ExternoEmiteIntegradorDigital
    ExternoEmiteGourmet
    epcBematech
    epcDaruma640
    epcDaruma700MT
    INDEFINIDO = NENHUM
    EMISSOR_ECF = ECF
    EMISSOR_CF_ECF = ECF
    Sat_Fiscal = SAT
    CFeSAT = SAT
    Emissor_Nfce = NFCE
End Enum

''' <summary>
''' How the delivery fee is worked out. The five options of the configuration (tipo_taxa) come
''' first; the names that callers write for the same option share its value.
''' </summary>
Public Enum DeliveryOpcaoTaxaConfig
    ZONEAMENTO
    KM
    PORCENTAGEM
    VALOR_FIXO
    SEM_TAXA
    ' Names that no loaded option gives (no setting of theirs is read).
    POR_PONTO_ENTREGA
    POR_LINHA_RETA
    PlanilhaAtendimento
    Bairro
    InformarTaxaManualmente
    EscolherTaxaExistente
    Perguntar_Cobrar_Taxa_No_Pedido
    Sempre_Cobrar_Taxa_Entrega
    Sempre_Nao_Cobrar_Taxa_Entrega
    ' Zone: the fee of the customer's area, kept on the customer and charged as the order's fee.
    TaxaPorArea = ZONEAMENTO
    POR_CONFIGURACAO = ZONEAMENTO
    APP = ZONEAMENTO
    Radio = ZONEAMENTO
    TaxaPorBairro = ZONEAMENTO
    ' Km: the customer's fee from his distance.
    TaxaPorKm = KM
    POR_KILOMETRAGEM = KM
    POR_DISTANCIA = KM
    Kilometragem = KM
    TaxaPorDistancia = KM
    ' Percentage of the order's items (valor_taxa is the percentage).
    TaxaPorcentagem = PORCENTAGEM
    TAXA_POR_PORCENTAGEM = PORCENTAGEM
    POR_PERCENTUAL_SUBTOTAL = PORCENTAGEM
    PORCENTAGEM_MODULO = PORCENTAGEM
    PercentualFixoTaxaCaixa = PORCENTAGEM
    Percentual_Valor_Pedido = PORCENTAGEM
    ' Fixed fee: valor_taxa is the standard fee, which the customer's registration may lower.
    TaxaValorFixo = VALOR_FIXO
    POR_BAIRRO = VALOR_FIXO
    FIXO_TOTAL_PEDIDO = VALOR_FIXO
    ValorFixoTaxaCaixa = VALOR_FIXO
    ' No fee.
    SemTaxa = SEM_TAXA
    Nenhum = SEM_TAXA
    NaoCobrar = SEM_TAXA
End Enum

''' <summary>Rounding rule of money values (base_calculo: ARREDONDAR or TRUNCA).</summary>
Public Enum ModoFinanceiro
    ARREDONDAMENTO
    TRUNCAR
End Enum

''' <summary>Kind of the digital certificate; an A1 certificate is a file.</summary>
Public Enum TipoCertificadoEnum
    A1
    Arquivo = A1
End Enum

''' <summary>Turnstile maker of the gate integration (integracao_fabricante).</summary>
Public Enum ModeloCatracaEnum
    HENRY
    BLANTECH
End Enum

''' <summary>Members' club partner of the store (clube_empresa).</summary>
Public Enum ClubeEmpresasEnum
    Nenhum
    ZALTAVEX
End Enum

''' <summary>
''' Layout of a scale label's price field: the digits hold a weight/quantity (Quilogramas) or a
''' value in reais.
''' </summary>
Public Enum BalancaModeloEtiquetaEnum
    CODIGO_VALOR
    CODIGO_QUANTIDADE
    Reais = CODIGO_VALOR
    Quilogramas = CODIGO_QUANTIDADE
End Enum

''' <summary>Which SMS recipients a listing returns.</summary>
Public Enum OpcaoListagemSmsEnum
    TODOS
    FECHAMENTO
    PRE_VENDA
    Cliente
End Enum

''' <summary>Payment providers whose tokens the store keeps (mirevel_fintech.fintech).</summary>
Public Enum FintechsEnum
    PICPAY = 0
End Enum
