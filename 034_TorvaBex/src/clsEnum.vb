''' <summary>
''' A variable left unassigned defaults to VENDA, because VENDA has the value 0.
''' </summary>
Public Enum TipoOperacaoPendura
    VENDA
    CREDITO
    DEBITO
    ACERTO
    ' Members that 019 (GwVendas) names, appended at the end
    AcertoSaldoPendura
    InclusaoDebito
End Enum


''' <Summary>
''' Módulos da Tabela TabMoviemtoCaixa
''' </Summary>
Public Enum OpcaoModulosMovimentoCaixa
    CARTAO
    MESA
    DELIVERY
    BALCAO
    BILHETERIA
    TODOS
    ' Members that 019 (GwVendas) names, appended at the end
    FINALIZACAO
End Enum

''' <Summary>
''' Módulo do Caixa Selecionado
''' </Summary>
Public Enum ModuloCaixaSelecionado
    MESA_TOUCH
    MESA_TECLADO
    CARTAO_TOUCH
    CARTAO_TECLADO
    BALCAO_TOUCH
    BALCAO_TECLADO
    DELIVERY
    BILHETEIRO
    ' Members that 019 (GwVendas) names, appended at the end
    BILHETERIA
    Balaca
    Balcao
    Cartao
    Cartao_Comanda
    Gestao_de_Balaca
    MODULO_CAIXA_DELIVERY
    MODULO_CAIXA_MIX
    MODULO_CAIXA_RESTAURANTE
    MODULO_CAIXA_SUPERMERCADO
    Mesa
    MesaLanc
    MesaLancamento
    Mesas
    Produto
    Telemarketing
End Enum

''' <Summary>
''' Período de Abertura do Caixa
''' </Summary>
Public Enum PeriodoAberturaCaixa
    MANHA
    TARDE
    NOITE
End Enum

''' <Summary>
''' Opcao do Menu "Extras", Formulário "Arquivos Ini"
'''</Summary>
Public Enum OpcaoArquivoIni

    GERENCIADOR_WEB
    IMPRESSAO

End Enum

''' <Summary>
''' Opcao do Menu "Relatórios Opção", Formulário "Relatórios"
'''</Summary>
Public Enum OpcaoConsultaRelatorioVendas
    'Constante Global da Funções.. Modulo Consultas Vendas..
    DATA_SISTEMA  'Do Produto
    DATA_FISCAL  'Do Produto
    DATA_PEDIDO 'Do Produto
    NUMERO_FECHAMENTO
    NUMERO_PEDIDO 'Do Produto
    NUMERO_FECHAMENTO_PENDURA_SALDO_ALTERADO
    RESUMO_GERAL_CAIXA
    GERENCIADOR_WEB_NUMERO_FECHAMENTO
    ''' <summary>
    ''' This member is 8 here but 30 in OpcaoAgrupamentoReccebimentosEnum. Names shared across these
    ''' enums carry different numbers, so match them by name, not by value.
    ''' </summary>
    NUMERO_PEDIDO_SELECAO
    DIVISAO_CONTA
    NUMERO_PEDIDO_CODIGO_PRODUTO
    RESUMO_GERAL_CAIXA_PENDENTE
    RESUMO_GERAL_CAIXA_TODAS
    NUMERO_FECHAMENTO_STR
    ' Members that 019 (GwVendas) names, appended at the end
    Baixada
    BaixadasPorHorario
    DataEspecifica
    DataHoje
    PorMovimentoAtual
    PorPeriodo
    PreVendas
    Todas
    TodasAsVendasComHora
    TodasAsVendasSemHora
    TodasBaixadasMes
    Todos
    VendaBaixada
    VendaPendente
    apcroDia
    apcroPorData
    itensPedido
    opcaoListarPedidosVenda
    terminal_caixaeberto
    ' The pairs that the reports pass for their date filter stand for the filters they mean (last, so that no member after
    ' them takes their numbers): by the till's date (hour filter off) and by the order's date and hour (hour filter on).
    TODOSOSDIAS = DATA_SISTEMA
    APARTIRDEHORARIO = DATA_PEDIDO
    DiaDia = DATA_SISTEMA
    HoraDia = DATA_PEDIDO
End Enum

''' <Summary>
''' Opcao do menu Produtos vendidos Enum
''' </Summary>
Public Enum OpcaoTabelaProdutosVendidosEnum
    GW_VENDAS  'Tabela Original do Sistema
    GW_VENDAS_ACUMULADO  'Tabela Acumulada
    ' Members that 019 (GwVendas) names, appended at the end
    Atual
    Automatico
    Ordem
    PESQUISA_HISTORICO
    ProdutosVendidos
    TABELA_PADRAO
    TabelaVendasRealizadasItensPedidos
    VENDA
    Vendas
    finalizados
    prechecagem
    tabela_original
End Enum

''' <Summary>
''' Opcao campos tabela Enum
''' </Summary>
Public Enum OpcaoCamposTabelaEnum
    CAMPOS_SOMADOS
    SOMENTE_CAMPO
    COMPLETO
End Enum

''' <Summary>
''' Enum Do Repique
''' </Summary> 
Public Enum OpcaoRepique
    DINHEIRO
    CHEQUE
    CREDITO
    DEBITO
    ' Members that 019 (GwVendas) names, appended at the end
    Manual
End Enum

Public Enum ModoRepique
    MANUAL
    AUTOMATICO
    ' Members that 019 (GwVendas) names, appended at the end
    Normal
End Enum

''' <Summary>
''' Opção de Reccebimentos do PDV. 
''' </Summary> 
Public Enum OpcaoAgrupamentoReccebimentosEnum
    ''' <summary>
    ''' Only the PERIODO pair lists AGRUPADO before LISTAGEM; every later pair lists LISTAGEM first.
    ''' No fixed offset turns a listing value into its grouped partner. For example,
    ''' PERIODO_AGRUPADO is 0 and PERIODO_LISTAGEM is 1, while CAIXA_LISTAGEM is 2 and
    ''' CAIXA_AGRUPADO is 3.
    ''' </summary>
    PERIODO_AGRUPADO
    PERIODO_LISTAGEM
    CAIXA_LISTAGEM
    CAIXA_AGRUPADO
    MODULO_LISTAGEM
    MODULO_AGRUPADO
    FECHAMENTO_LISTAGEM
    FECHAMENTO_AGRUPADO
    ANO_LISTAGEM
    ANO_AGRUPADO
    MES_LISTAGEM
    MES_AGRUPADO
    DIA_LISTAGEM
    DIA_AGRUPADO

    'Decidido aqui, para posterior uso necessário
    'Repilicação de código
    PENDURA_CREDITOS
    ''' <summary>
    ''' The comment above does not restart numbering. PENDURA_CREDITOS follows DIA_AGRUPADO at 13 as
    ''' 14, and this member is 15.
    ''' </summary>
    PENDURA_DEBITOS
    PENDURA_ACERTO
    PENDURA_EXTRATO
    PENDURA_SALDO_DEVEDOR
    PENDURA_SALDO_CREDITO
    CODIGO_CLIENTE_LISTAGEM
    CODIGO_CLIENTE_AGRUPADO
    LISTAGEM_SEM_AGRUPAMENTO
    NUMERO_PEDIDO
    NUMERO_PEDIDO_DESCRICAO_FORMA
    NUMERO_FECHAMENTO
    ENVIO_FECHAMENTO_CAIXA
    GERENCIADOR_WEB_FECHAMENTO
    DESCRICAO_AGRUPADO
    DESCRICAO_LISTAGEM
    NUMERO_PEDIDO_SELECAO
    TIPO_FORMA_AGRUPADO
    NUMERO_FECHAMENTO_STR
    DESCRICAO_AGRUPADO_NUMERO_PEDIDO
    TIPO_FORMA_AGRUPADO_NUMERO_PEDIDO
    ' Members that 019 (GwVendas) names, appended at the end
    Desagrupado
    OrdemAlfabetica
    RecebimentosGeral
    RecebimentosPorAno
    RecebimentosPorAnoAgrupado
    RecebimentosPorCaixa
    RecebimentosPorCaixaAgrupado
    RecebimentosPorCliente
    RecebimentosPorCupom
    RecebimentosPorDia
    RecebimentosPorDiaAgrupado
    RecebimentosPorFechamento
    RecebimentosPorFechamentoAgrupado
    RecebimentosPorMes
    RecebimentosPorMesAgrupado
    RecebimentosPorModulo
    RecebimentosPorModuloAgrupado
    RecebimentosPorPeriodo
    RecebimentosPorPeriodoAgrupado
    apoDebitoManual
    apoacerto
    apocortesia
    apocredito
    aporesumo
    apossdcredito
    apostpendentes
    ratroco
End Enum

Public Enum OpcaoFavoritoEnum
    GERAL
    ATIVO
    AGRUPADO_PELO_TITULO
    TITULO_SELECIONADO
    AGRUPADO_PELO_TITULO_ATIVO_NUMERO_CAIXA

    ' Members that 019 (GwVendas) names, appended at the end
    AGRUPADO
    FAVORITO_NOME
    PRODUTOS
    menu_touch
End Enum

''' <Summary>
''' Teclado 
''' </Summary>  
Public Enum SetorFormularioTeclado
    FORMULARIO_DESCONTO
    FORM_CONTROLE_ESPERA
    FORM_TROCO_EXTRA
    FORM_OBSERVACAO_VENDAS
    FORM_PROCURA_PRODUTOS
    VNDAbreDesconto
End Enum

''' <Summary>
''' SetorImpressor
'''</Summary>
Public Enum SetorImpressor
    IMPRESSAO_GERAL_SISTEMA
    SEM_SETOR_DEFINIDO
End Enum

''' <Summary>
''' Setor de Lançamento do Pedido
'''</Summary>
Public Enum SetorLancamento
    ''' <summary>
    ''' CAIXA is 0, so an unassigned SetorLancamento reads as CAIXA rather than as no sector.
    ''' </summary>
    CAIXA
    TERMINAL
    TABLET
    IFOOD
    GW_MOBILE
    EVRAFEN
    APP_TERCEIROS
    DELIVERY_DIRETO
    BALANCA
    ANOTA_AI
    OPEN_DELIVERY
    RAPPI
    ' Names the callers use beyond the list above, appended so that those keep their numbers.
    BALCAO
    APP_PRO
    Entrega
    RetirarLocal
    Telentrega
    TeleRetirar
    Valet
    DELIVERY
    ' Members that 019 (GwVendas) names, appended at the end
    NAO_IDENTIFICADO
    NORMAL
    SemSetor
    Venda_Direta
End Enum

''' <Summary>
''' Tipo do Produto na Venda
'''</Summary>
Public Enum TipoProdutoVenda
    INTEIRO
    PIZZA
    COMBO
    HAMBURGUER
    RODIZIO
    SERVICO
    ' Members that 019 (GwVendas) names, appended at the end
    NORMAL
    OPCAO_PRODUTO_ESPECIAL
    ProdutoEspeciais
End Enum

'''<Summary>
''' Opção Pesquisa Bloqueio Cartão
'''</Summary>
Public Enum OpcaoPesquisaBloqueioCartao
    LISTAGEM_DESBLOQUEADOS
    LISTAGEM_BLOQUEADOS
    DATA_DESBLOQUEADO
    DATA_BLOQUEADO

    ' Members that 019 (GwVendas) names, appended at the end
    TodosBloqueados
    TodosDesbloqueados
End Enum

'''<Summary>
''' Opção Bloqueio Cartão
'''</Summary>
Public Enum OpcaoBloqueioCartaoEnum
    BLOQUEADO
    DESBLOQUEADO
    TODOS
    ' Members that 019 (GwVendas) names, appended at the end
    Bloqueados
End Enum

'''<Summary>
''' Opção Pesquisa Cartoes Agrupados
'''</Summary>
Public Enum OpcaoPesquisaCartoesAgrupados
    NUMERO_CARTAO
    NUMERO_AGRUPAMENTO
    DATA_AGRUPADO
    DATA_DESAGRUPADO
    DATA_AGRUPADO_E_NUMERO_CARTAO
    DATA_DESAGRUPADO_E_NUMERO_CARTAO
    NUMERO_FECHAMENTO
    TODOS
    ' Members that 019 (GwVendas) names, appended at the end
    PorDataAgrupado
    PorDataAgrupadoCartao
    PorDataDesagrupado
    PorDataDesagrupadoCartao
    PorFechamento
    PorNumeroCartao
End Enum

''' <Summary>
''' OpcaoPesquisaProdutosVendidos
''' </Summary>  
Public Enum OpcaoPesquisaProdutosVendidos
    CODIGO_CLIENTE
    NUMERO_PEDIDO
    DATA_BASE
    DATA_VENDA
    DATA_FISCAL
    NUMERO_PEDIDO_IFOOD
    EVRAFEN_APP
    NUMERO_CONTROLE
End Enum

''' <Summary>
''' Ordenação Produtos Vendidos
''' </Summary>  
Public Enum OrdenacaoProdutosVendidos
    ID_ASC
    ID_DESC
    DESCRICAO_PRODUTO_ASC
    DESCRICAO_PRODUTO_DESC
    ' Members that 019 (GwVendas) names, appended at the end
    CODIGO_LANCAMENTO
    COD_PRODUTO
    DadosVendaRec
    Descricao
    IdItem
    Inclusao
    Item
    Lancamento
    Nenhum
    Nome
    NumeroItem
    OrdenarCodigo
    SENHA
    SEQUENCIA
    SmsCadastroCliente
    TABELA_PRODUTO_VENDA_VDP_ID
    dataEntrada
    data_mais_recente_primeiro
    requisicao
End Enum

Public Enum opcaoMontagemSqlEnum
    VENDAS_TODOS_PRODUTOS
    VENDAS
    VENDAS_PENDENTE
    VENDAS_BAIXA
    BLOQUEIO
    SOMENTE_AGRUPADOS_POR_VIRGULA
    ' 019's names for the card and those grouped with it; Mono's ToString of the value gives the fifth of these six names
    Marcar = SOMENTE_AGRUPADOS_POR_VIRGULA
    MesaListarCartao = SOMENTE_AGRUPADOS_POR_VIRGULA
    OMS_LISTAR_CARTOES_AGRUPADOS = SOMENTE_AGRUPADOS_POR_VIRGULA
    AgrupadosSomente = SOMENTE_AGRUPADOS_POR_VIRGULA
    statusMesaManual = SOMENTE_AGRUPADOS_POR_VIRGULA
    CAIXA_DETALHA_BAIXA
    VENDAS_BAIXA_MESA_NUMERO_PEDIDO
    CAIXA_DETALHA_MESA_NUMERO_PEDIDO
    VENDAS_DELIVERY
    VENDAS_DELIVERY_EXPEDICAO
    VENDAS_DELIVERY_EXPEDICAO_SEM_CAIXA
    CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM
    ' Members that 019 (GwVendas) names, appended at the end
    Todos_Sem_Agrupamento
End Enum

''' <Summary>
''' Opções de agrupamento.
'''</Summary>
Public Enum opcaoAgrupamentoProdutosVendidos
    ''' <summary>
    ''' Values are positional across the whole list. Adding after DATA_MODULO_PERIODO keeps every
    ''' existing number, while inserting anywhere above it shifts all later members.
    ''' </summary>
    CODIGO_PRODUTO_NUMERO_PEDIDO
    DATA_SISTEMA_LISTAGEM
    DATA_SISTEMA_AGRUPADO
    DATA_PEDIDO_LISTAGEM
    DATA_PEDIDO_AGRUPADO

    'OpcaoCalculoFinanceiroRelatorio todas as datas
    ANO_AGRUPADO
    ''' <summary>
    ''' Blank lines and section comments do not affect values. ANO_AGRUPADO above follows
    ''' DATA_PEDIDO_AGRUPADO at 4, so it is 5, and this member is 6.
    ''' </summary>
    ANO_MES_AGRUPADO
    ANO_LISTAGEM
    ANO_MES_LISTAGEM
    MES_LISTAGEM
    MES_AGRUPADO
    DIA_AGRUPADO

    DESCONTOS_GRUPO_SUBGRUPO_AGRUPADO
    DESCONTOS_LISTAGEM
    DESCONTOS_AGRUPADO_CODIGO_PRODUTO
    DESCONTOS_AGRUPADO_GRUPO_DESCONTO_AGRUPADO
    DESCONTOS_AGRUPADO_GRUPO_DESCONTO_LISTAGEM

    'Opção de Exclusao.
    CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL
    CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL
    CODIGO_PRODUTO_GRUPO_SUBGRUPO_SOMENTE_EXCLUSAO_MANUAL
    CODIGO_PRODUTO_MODULO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL
    CODIGO_PRODUTO_PERIODO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL
    CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA
    CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_DESISTENCIA
    CODIGO_PRODUTO_GRUPO_SUBGRUPO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA

    CODIGO_PRODUTO_VENDA_AGRUPADO_FRACIONADO
    CODIGO_PRODUTO_AGRUPAMENTO
    GRUPO_SUBGRUPO_AGRUPADO
    GRUPO_AGRUPAMENTO
    SUBGRPO_AGRUPAMENTO
    HORA_PEDIDO_AGRUPAMENTO
    HORA_PEDIDO_LISTAGEM
    MODULO_AGRUPAMENTO
    MODULO_LISTAGEM
    PERIODO_AGRUPAMENTO
    PERIODO_LISTAGEM
    PERIODO_MODULO_LISTAGEM
    ATENDENTE_AGRUPAMENTO
    ATENDENTE_LISTAGEM
    GRUPO_SELECAO
    GRUPO_E_SUBGRUPO_SELECAO
    SUBGRUPO_SELECAO
    HORA_PEDIDO_SELECAO
    MODULO_SELECAO
    PERIODO_SELECAO
    ATENDENTE_SELECAO
    CLIENTE_AGRUPADO
    CLIENTE_LISTAGEM
    NUMERO_PEDIDO
    COMISSAO_ATENDENTE_VENDAS
    ENVIO_FECHAMENTO_CAIXA
    ENVIO_FECHAMENTO_CAIXA_DASHBOARD
    DELIVERY_TAXAS_CODIGO_ENTREGADOR
    NUMERO_CAIXA_LISTAGEM
    NUMERO_CAIXA_AGRUPADO
    NUMERO_FECHAMENTO_LISTAGEM
    NUMERO_FECHAMENTO_AGRUPADO
    SETOR_LANCAMENTO_LISTAGEM
    SETOR_LANCAMENTO_AGRUPADO

    PLANO_CONTA_LISTAGEM
    PLANO_CONTA_AGRUPADO

    EMPRESA_LISTAGEM_ANO_MES
    EMPRESA_AGRUPADO_ANO_MES
    EMPRESA_AGRUPADO
    EMPRESA_LISTAGEM

    CODIGO_PRODUTO_RECIBO

    CODIGO_ENTREGADOR
    DELIVERY_TAXAS_CODIGO_ENTREGADOR_AGRUPADO
    DELIVERY_TAXAS_CODIGO_ENTREGADOR_INDIVIDUAL

    COMISSAO_ATENDENTE_VENDAS_INDIVIDUAL

    NUMERO_PEDIDO_SELECAO
    ATENDENTE_NUMERO_PEDIDO

    SEM_AGRUPAMENTO 'False
    PORTARIA_LISTAGEM_AGRUPADA

    NUMERO_PEDIDO_CODIGO_PRODUTO 'Relatório Produtos Com Diferença na Baixa dos Pedidos
    CODIGO_PRODUTO_AGRUPAMENTO_CFOP
    MESA
    VENDAS_POR_LOCAL_PEDIDO 'Relatório de Vendas Por Local Pedido
    DELIVERY_TAXAS_CODIGO_ENTREGADOR_TODOS
    DATA_MODULO_PERIODO 'Relatório de valores descontados.
    ' Members that 019 (GwVendas) names, appended at the end
    APV_AGRUPAR_NAO
    ApenasVendas
    Codigo
    CodigoProduto
    ComissoesPorAtendente
    DIA_VENDA_INVERTIDO
    DescontoGrupoSubGrupo
    DescontoGrupoSubGrupoPorProduto
    DescontosDadosGerais
    DesistenciaGrupoSubGrupo
    DesistenciaGrupoSubGrupoPorGrupo
    DesistenciaGrupoSubGrupoPorProduto
    ExcluidosPeriodoPorModulo
    ExcluidosPeriodoPorPeriodo
    ItemAgrupadoSomente
    Listagem
    NENHUM
    NaoAgrupar
    OrdemAlfabetica
    PorAtendenteServico
    PorAtendeteClienteConta
    PorClienteConta
    PorPedidoComissaoDelivery
    ProdutosExcluidosGrupoSubGrupoComoAgrupador
    ProdutosExcluidosGrupoSubgrupoSemAgrupador
    ProdutosExcluidosModulo
    ProdutosExcluidosSemAgrupador
    ProdutosVendidosCmv
    ProdutosVendidosFracionado
    SemAgrupamento
    TaxasPorAgrupamento
    TaxasPorTodosAgrupamento
    agrupaPorPedidos
    agrupaPorProduto
    apvModulo
    apvano
    apvano0
    apvdata
    apvdata0
    apvdatao
    apvdia
    apvgrupodesconto
    apvhora
    apvmes
    apvmeso
    apvperiodo
    apvprodutodesconto
    clientePedido
    clientePedidoListagem
    grupos
    gruposEsubgrupos
    hora
    horaListagem
    modulo
    moduloListagem
    nenhuma
    periodo
    periodoListagem
    produtosVendidos
    subgrupos
    todoPedido_numero_pedido
    vendedorPedido
    vendedorPedidoListagem
End Enum

''' <Summary>
''' Setor Produto Especial.
''' </Summary>
Public Enum SetorProdutoEspecial
    MONTAGEM
    ADICIONAL
    OBRIGATORIO
    PRINCIPAL
    ' Members that 019 (GwVendas) names, appended at the end
    ADICIONAIS
    BASE
    Combos
    DIVERSOS
    OBRIGATORIOS
    PIZZAS
End Enum

''' <Summary>
''' Opcão de Transferência Fechamento Parcial
'''</Summary>
Public Enum SetorTransferenciaPosicaoEnum
    PARA_OUTRA_MESA
    PARA_MESMA_MESA
    ' Members that 019 (GwVendas) names, appended at the end
    EXPEDICAO
    MESA
    SALAO
    alteracao_posicao
    transferencia
End Enum
''' <Summary>
''' Opção Pesquisa Calculo Parcial
'''</Summary>
Public Enum OpcaoPesquisaCalculoParcial
    LISTAGEM_CALCULO_PARCIAL
    ' Members that 019 (GwVendas) names, appended at the end
    Geral
End Enum
''' <Summary>
''' Calculo Financeiro 
'''</Summary>
Public Enum TipoCalculoFinanceiro
    ADICAO
    SUBTRACAO
    MULTIPLICACAO
    DIVISAO
End Enum
''' <Summary>
''' Opção das Transferência, tanto de Users como Mesas.
'''</Summary>
Public Enum OpcaoPesquisaTransferencias
    LISTAGEM_TRANSFERENCIA
    GERENTE_VIRTUAL_FECHAMENTO
    ' Members that 019 (GwVendas) names, appended at the end
    RealizadasPorOperador
End Enum

''' <summary>
''' NOVO is 0, so an unassigned VesaoSistemaEnum reads as NOVO.
''' </summary>
Public Enum VesaoSistemaEnum
    NOVO
    ANTIGA
    ' Members that 019 (GwVendas) names, appended at the end
    Completo
    Nenhum
    PADRAO
    VENDAS
    VendasCompleto
    BALCAO
    DELIVERY
End Enum

Public Enum OpcaoAgrupamentoRepique
    CODIGO_ATENDENTE
    GERENCIADOR_WEB_FECHAMENTO
    CODIGO_ATENDENTE_INDIVIDUAL
    ' Members that 019 (GwVendas) names, appended at the end
    SEM_AGRUPAMENTO
    Separadamente
    porAtendente
End Enum

Public Enum OpcaoAgrupamentoCartoesAgrupados
    NUMERO_PEDIDO
    NUMERO_AGRUPAMENTO
    NAO_AGRUPAR
    SETOR_LANCAMENTO
    ' Members that 019 (GwVendas) names, appended at the end
    SEM_AGRUPAMENTO
End Enum

Public Enum OpcaoAgrupamentoPagamentoParceladoEnum
    LISTAGEM_PRODUTO
    NOME_CLIENTE
    ID_PRODUTO
    CODIGO_PRODUTO
    SELECAO_NOME_CLIENTE
    PAGAMENTO_LISTAGEM
End Enum

Public Enum OpcaoAgrupamentoPagamentoRetiradaEnum
    PAGAMENTO_LISTAGEM
    RETIRADA_LISTAGEM
    ' Members that 019 (GwVendas) names, appended at the end
    sangria
    suprimento
End Enum

Public Enum PagamentoRetiradaOpcao
    PAGAMENTO
    RETIRADA
    TODOS
    ' Members that 019 (GwVendas) names, appended at the end
    Recebimento
End Enum

''' <summary>
''' ABERTURA is 0 and is the default for this type. EXPEDICAO_CANCELADA is 18 only while nothing is
''' inserted before it.
''' </summary>
Public Enum StatusGerenteVirtualEnum
    ABERTURA
    LANCAMENTO
    FECHAMENTO_CONTA
    BAIXA
    REABERTURA
    EXCLUSAO
    TRANSFERENCIA
    ALTERACAO_QTD
    CANCELAMENTO_CUPOM
    ESPERA_PEDIDO_BALCAO
    AGRUPAMENTO
    CANCELAMENTO_NO_LANCAMENTO
    DESCONTO
    DESCONTO_ZERADO
    FECHAMENTO_SEM_SERVICO
    DESAGRUPAMENTO
    FINALIZA_PEDIDO
    EXPEDICAO
    EXPEDICAO_CANCELADA
    ' Members that 019 (GwVendas) names, appended at the end
    Finalizada
    GERENTE_STATUS_MESA_BLOQUEADA_FECHAMENTO_COM_SERVICO
    GERENTE_STATUS_MESA_BLOQUEADA_FECHAMENTO_SEM_SERVICO
End Enum

Public Enum OpcaoSmsProdutoVendidos
    ENVIADO
    PENDENTE
    TODOS
    ' Members that 019 (GwVendas) names, appended at the end
    A_ENVIAR
    Ativo
    COM_SALDO
    ComboItem
    LISTAGEM
    NENHUM
    Nao
    NaoSelecionado
    naoPerguntar
End Enum


Public Enum OpcaoInsumosVendidosAgrupadoEnum
    LISTAGEM_NENHUM
    CODIGO_PRODUTO_INSUMO_AGRUPADO
    CODIGO_PRODUTO_INSUMO_LISTAGEM
    CODIGO_PRODUTO_VENDA_AGRUPADO
    CODIGO_PRODUTO_VENDA_LISTAGEM
    FORNECEDOR_AGRUPADO
    FORNECEDOR_LISTAGEM
    CODIGO_PRODUTO_INSUMO_SELECAO
    CODIGO_PRODUTO_VENDA_SELECAO
    FORNECEDOR_SELECAO
    ' Members that 019 (GwVendas) names, appended at the end
    AgrupadoPorFornecedor
    AgrupadoPorGrupoESubgrupo
    AgrupadoPorProduto
End Enum

''' <Summary>
''' Opção pesquisa Mapa Salão Config.
'''</Summary>
Public Enum OpcaoPesquisaMapaSalaoConfig
    MAPA_LISTAGEM
    MAPA_EXCLUIDOS_LISTAGEM
    ' Members that 019 (GwVendas) names, appended at the end
    Ativos
    Inativo
End Enum

Public Enum StatusDeliveryEnum
    PENDENTE
    BAIXADO
    TODOS
End Enum

''' <Summary>
''' Operação da calculadora (frm_calculadora)
''' </Summary>
Public Enum OperadorCalculadoraEnum
    ADICAO
    SUBTRACAO
    MULTIPLICACAO
    DIVISAO
    PORCENTAGEM
End Enum
