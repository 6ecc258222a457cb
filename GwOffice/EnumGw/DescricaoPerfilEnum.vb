' Gives each operator right an Integer value, one or more names, and a display text held in the
' DescriptionAttribute from this import. Code reads the text by reflection from the member's
' field. The value is what gets stored and compared, so any alias converts to the same right:
' CType(83, DescricaoPerfilEnum) equals both AbrirGaveta and ABRIR_GAVETA_DINHEIRO. Text to value
' is not one-to-one, because one text can sit on several separate values. Lookups by text must
' therefore accept every value that carries it. Since each value is written out, the order of
' members in the source has no effect.
Imports System.ComponentModel

Namespace EnumGw

    ''' <summary>
    ''' The permissions an operator profile grants. The description is what gw_perfil_novo.descricao_perfil holds
    ''' and what the profile screens show; the name is stored in gw_perfil_novo.perfil_enum.
    ''' The report screen (019 frm_relatorio_base) compares the report values with fixed numbers (CType(144, ...)), so those values stay as they are.
    ''' Names that callers use for one sector (the till keys of the sale screens, which pass plain numbers too, and 71 and 81)
    ''' share its number and its description: VerificaNivelAcessoUsuario opens the screen of the number's Case member, and the
    ''' profile check finds the right however the runtime names the value.
    ''' The texts that 020 names for a right (the profile screen's presets and locked columns, the app operators' flags, the
    ''' rights hidden from a store that is not a reseller master) are the descriptions of the members that mean them; members
    ''' that guard one right on several screens share its text. The numbers 24, 22 and 15 that 020's product screen passes for
    ''' its units, print-sector and observation screens are names of their own beside those screens' report values (129, 130,
    ''' 123) and share their descriptions: the profile screen lists a text once.
    ''' </summary>
    Public Enum DescricaoPerfilEnum
        ''' <summary>
        ''' ABRIR_GAVETA_DINHEIRO, AbrirGaveta and AbrirGavetaDinheiro all hold 83 with one text.
        ''' Enum.ToString or Enum.GetName may return any of them for 83, but the Description read
        ''' from that name is the same string. A new alias must copy both the number and the text.
        ''' </summary>
        <Description("Permitir Abrir Gaveta de Dinheiro")> ABRIR_GAVETA_DINHEIRO = 83
        <Description("Permitir Abrir Gaveta de Dinheiro")> AbrirGaveta = 83
        ''' <summary>
        ''' At 3, this is the lowest value here, and the values have gaps and follow no order in the
        ''' source. A new right needs a number checked against every member, unless it is meant as
        ''' an alias of one.
        ''' </summary>
        <Description("Cadastro Happy Hour")> CADASTRO_HAPPY_HOUR = 3
        <Description("Permitir Abrir Gaveta de Dinheiro")> AbrirGavetaDinheiro = 83
        <Description("Emitir Codigo Cest")> EMITIR_CODIGO_CEST = 5
        <Description("Adicionar Servico Balcao")> Adicionar_servico_balcao = 6
        <Description("Alterar Senha")> ALTERAR_SENHA = 7
        <Description("Amarracao Produto")> Amarracao_Produto = 8
        <Description("Autorizacoes Caixa Inativo")> AutorizacoesCaixaInativo = 9
        ''' <summary>
        ''' CANCELA_PRODUTO_VENDA (29), Cancelar_Produto (30) and produto_cancelamento (230) have
        ''' three values and three texts. They are granted and checked separately, whatever their
        ''' names suggest.
        ''' </summary>
        <Description("Baixapendente")> baixapendente = 10
        <Description("Balcao Transferencia")> BalcaoTransferencia = 11
        <Description("Cadastro Clientes Inserir")> CADASTRO_CLIENTES_INSERIR = 12
        <Description("Cadastro Formas Recebimento")> CADASTRO_FORMAS_RECEBIMENTO = 13
        <Description("Cadastro Grupo Subgrupo Selecao")> CADASTRO_GRUPO_SUBGRUPO_SELECAO = 14
        ''' <summary>
        ''' ProdutoCadastroObservacao (15) and TelaCadastroObservacao (123) are two values with one
        ''' text. A stored 15 compared with TelaCadastroObservacao gives False, so a check must use
        ''' the number the calling screen actually passes.
        ''' </summary>
        <Description("Tela Cadastro Observacao")> ProdutoCadastroObservacao = 15
        <Description("Tela Cadastro Observacao")> TelaCadastroObservacao = 123
        <Description("Cadastro Operador Novo")> CADASTRO_OPERADOR_NOVO = 16
        <Description("Cadastro de Perfis")> CADASTRO_OPERADOR_PERFIL = 17
        <Description("Cadastro Produto Novo")> CADASTRO_PRODUTO_NOVO = 18
        <Description("Produtos")> Produtos = 19
        <Description("Cadastro de Revenda")> CADASTRO_REVENDAS = 20
        <Description("Permitir Abertura de Caixas")> CAIXA_ABERTURA = 21
        ''' <summary>
        ''' 22 and 130 work like the observation pair: same text, separate values, so each is tested
        ''' on its own.
        ''' </summary>
        <Description("Tela Cadastro Setor Impressao")> ProdutoCadastroSetorImpressao = 22
        <Description("Tela Cadastro Setor Impressao")> TelaCadastroSetorImpressao = 130
        <Description("Caixa Controle Operadoras Cartao")> CAIXA_CONTROLE_OPERADORAS_CARTAO = 23
        ''' <summary>
        ''' 24 and 129 are the same kind of pair, two values behind one text.
        ''' </summary>
        <Description("Tela Cadastro Unidades")> ProdutoCadastroUnidades = 24
        <Description("Tela Cadastro Unidades")> TelaCadastroUnidades = 129
        ''' <summary>
        ''' Four names share 60: CAIXA_FECHAMENTO, FechamentoCaixaVisualizarProdutos, FECHAR_CAIXA
        ''' and PERFIL_60_FECHAMENTO. A Select Case runs only its first matching clause, so listing
        ''' two of them as separate Case clauses leaves the second unreachable.
        ''' </summary>
        <Description("Permitir Fechamento de Caixa")> CAIXA_FECHAMENTO = 60
        <Description("Caixa Lancamentos Movimentacoes")> CAIXA_LANCAMENTOS_MOVIMENTACOES = 26
        <Description("Caixa Lancamentos Sangrias")> CAIXA_LANCAMENTOS_SANGRIAS = 27
        <Description("Caixa Lancamentos Suprimentos")> CAIXA_LANCAMENTOS_SUPRIMENTOS = 28
        <Description("Cancela Produto Venda")> CANCELA_PRODUTO_VENDA = 29
        <Description("Cancelar Produto")> Cancelar_Produto = 30
        ''' <summary>
        ''' CancelarCupons, REIMPRIMIR_CUPONOM and VisualizarCuponsDoDia are all 80. Granting or
        ''' denying 80 changes all three together, even though their names differ.
        ''' </summary>
        <Description("Permitir Visualizar Cupons")> CancelarCupons = 80
        <Description("Cancelar Vendas Produtos Lancados")> CancelarVendasProdutosLancados = 32
        <Description("Permitir Cancelar Ultimo Cupom")> CancelaVenda = 33
        <Description("Chamada Remota")> ChamadaRemota = 34
        <Description("Classificacaofiscal")> CLASSIFICACAOFISCAL = 35
        <Description("Cliente New Controls")> ClienteNewControls = 36
        ''' <summary>
        ''' "Permitir Aplicar Descontos" is on four separate values: 37 here, and 119, 158 and 221
        ''' on RealizaDesconto, vendas_acesso_desconto and PedidoDesconto. Each is granted on its
        ''' own, so the text alone does not say which of them an operator holds.
        ''' </summary>
        <Description("Permitir Aplicar Descontos")> ConcederDescontoComercial = 37
        <Description("Permitir Acesso as Configurações")> Configuracao_Desktop = 38
        <Description("Cortesia Gerente Aprova Para Restaurante")> CortesiaGerenteAprovaParaRestaurante = 39
        <Description("Cupons")> Cupons = 40
        <Description("Cadastro Grupo Fiscal")> CADASTRO_GRUPO_FISCAL = 41
        <Description("Permitir Acesso ao Caixa Delivery")> Delivery = 42
        ''' <summary>
        ''' EMITIR_TEF_ADM, PERFIL_63_TEF and TefAdm are the same right, 63.
        ''' </summary>
        <Description("Permitir Acesso a Area Administrativa TEF")> EMITIR_TEF_ADM = 63
        <Description("Empresa Bairros")> EMPRESA_BAIRROS = 44
        <Description("Empresa Cidades")> EMPRESA_CIDADES = 45
        <Description("Empresa Credito Tributario")> EMPRESA_CREDITO_TRIBUTARIO = 46
        <Description("Empresa Email Integracao")> EMPRESA_EMAIL_INTEGRACAO = 47
        <Description("Empresa Email Templates Integracao")> EMPRESA_EMAIL_TEMPLATES_INTEGRACAO = 48
        <Description("Empresa Tabela De Desconto")> EMPRESA_TABELA_DE_DESCONTO = 49
        <Description("Empresa Tabela Preco")> EMPRESA_TABELA_PRECO = 50
        <Description("Empresa Templates Integracao")> EMPRESA_TEMPLATES_INTEGRACAO = 51
        <Description("Estoque")> Estoque = 52
        <Description("Estoque Entrada De Mercadorias")> ESTOQUE_ENTRADA_DE_MERCADORIAS = 53
        <Description("Estoque Saldo De Produtos")> ESTOQUE_SALDO_DE_PRODUTOS = 54
        <Description("Excluir Arquivo Digital")> EXCLUIR_ARQUIVO_DIGITAL = 55
        <Description("Permitir Excluir Produtos")> ExcluirProdutoLancadoEmAberto = 56
        <Description("Permitir Acesso a Faturamento")> Faturamento = 57
        <Description("Permitir Fechamento Sem Serviço")> FECHAMENTO_FECHAMENTO_DE_MESA_SEM_SERVICO = 58
        <Description("Permitir Fechamento de Caixa")> FechamentoCaixaVisualizarProdutos = 60
        ''' <summary>
        ''' FechamentoConta (237) has its own text, which differs from the 60 group's only in its
        ''' last word. It is a separate right, separately listed.
        ''' </summary>
        <Description("Permitir Fechamento de Conta")> FechamentoConta = 237
        <Description("Permitir Fechamento de Caixa")> FECHAR_CAIXA = 60
        ''' <summary>
        ''' FECHAR_COMPROVANTE, PERFIL_72_REIMPRIMIR_RELATORIO and ReimpressaoFechamento all hold 72
        ''' and the text "Fechar Comprovante".
        ''' </summary>
        <Description("Fechar Comprovante")> FECHAR_COMPROVANTE = 72
        <Description("Fidelidade")> Fidelidade = 238
        <Description("Formas De Pagamento")> Formas_de_Pagamento = 64
        <Description("Gera Cartao Portaria")> GeraCartaoPortaria = 65
        ''' <summary>
        ''' GerarCuponsPromocionais is 232, the same value as REIMPRIMIR_CUPONOM_URL, and takes that
        ''' member's text.
        ''' </summary>
        <Description("Reimprimir Cuponom Url")> GerarCuponsPromocionais = 232
        <Description("Gerenciamento Operadores")> GERENCIAMENTO_OPERADORES = 67
        <Description("Permitir Abrir Sistema Caixa")> Gerente = 68
        <Description("Grade Internacional")> GRADE_INTERNACIONAL = 69
        <Description("Grupo Subgrupo Cadastro")> GRUPO_SUBGRUPO_CADASTRO = 70
        <Description("Gw Formulario Ffood Subprodutos")> Gw_Formulario_FFood_Subprodutos = 215
        <Description("Permitir Alterar Quantidade")> Gw_Formulario_Frm_Mesa_AlteraQuantidade = 239
        <Description("Gw Live")> Gw_Live = 73
        <Description("Gw Tabela De Localidades")> GW_TABELA_DE_LOCALIDADES = 74
        <Description("Imposto")> Imposto = 75
        <Description("Impressora Dpto Setor Cadastro")> IMPRESSORA_DPTO_SETOR_CADASTRO = 76
        <Description("Imprimir Arquivo Digital")> IMPRIMIR_ARQUIVO_DIGITAL = 77
        <Description("Inventario")> Inventario = 78
        <Description("Liberar Desconto Pedido")> LIBERAR_DESCONTO_PEDIDO = 79
        <Description("Mapa De Vendas")> Mapa_de_Vendas = 240
        ''' <summary>
        ''' Whatever its name says, MESA_SOLICITAR_CONTA is 61. That is the same right as
        ''' PERFIL_61_TROCO_EXTRA and TrocoExtra, and it carries their text.
        ''' </summary>
        <Description("Permitir Incluir Troco")> MESA_SOLICITAR_CONTA = 61
        ''' <summary>
        ''' mesacartao_reabertura (82) and Vendas_Mesa_Reabrir_Mesa_Fechada (160) share a text but
        ''' not a value. Granting one does not grant the other.
        ''' </summary>
        <Description("Permitir Reabertura de Mesas")> mesacartao_reabertura = 82
        <Description("Permitir Agrupar / Desagrupar Mesa ou Cartão")> ModuloMesaCartaoAgrupamento = 241
        <Description("Permitir Bloquear/Desbloquear Cartões")> ModuloMesaCartaoBloqueio = 84
        <Description("Permitir Liberar Mesa/Cartão Abertos")> ModuloMesaCartaoDesbloqueio = 85
        <Description("Permitir Visualizar Mapa de Cartões")> ModuloMesaCartaoResumo = 86
        <Description("Permitir Transferencias de Mesa")> ModuloMesaCartaoTransferencia = 87
        <Description("Movimentacao De Compras")> MOVIMENTACAO_DE_COMPRAS = 88
        <Description("Nova Observacao")> NOVA_OBSERVACAO = 89
        <Description("Novo Desconto")> NOVO_DESCONTO = 90
        <Description("Outras Despesas")> OutrasDespesas = 217
        <Description("Outros Tipos De Cofins")> OUTROS_TIPOS_DE_COFINS = 218
        <Description("Outros Tipos De Pis")> OUTROS_TIPOS_DE_PIS = 219
        ''' <summary>
        ''' PAGAR_RETIRADA, PERFIL_66_PAGTO_RETIRADA and RetiradaCaixa are one right, 66.
        ''' </summary>
        <Description("Pagar Retirada")> PAGAR_RETIRADA = 66
        <Description("Permitir Acesso a Central de Delivery")> PainelExpedicaoPedidos = 95
        <Description("Permitir Aplicar Descontos")> PedidoDesconto = 221
        <Description("Pendura")> Pendura = 222
        <Description("Permitir Fechamento de Caixa")> PERFIL_60_FECHAMENTO = 60
        <Description("Permitir Incluir Troco")> PERFIL_61_TROCO_EXTRA = 61
        <Description("Permitir Acesso a Area Administrativa TEF")> PERFIL_63_TEF = 63
        <Description("Pagar Retirada")> PERFIL_66_PAGTO_RETIRADA = 66
        ''' <summary>
        ''' PERFIL_71_RELATORIO_RESUMO_COMISSOES_TEF_ORIGEM and TelaComissaoImprimir both hold 71.
        ''' </summary>
        <Description("Perfil 71 Relatorio Resumo Comissoes Tef Origem")> PERFIL_71_RELATORIO_RESUMO_COMISSOES_TEF_ORIGEM = 71
        <Description("Fechar Comprovante")> PERFIL_72_REIMPRIMIR_RELATORIO = 72
        ''' <summary>
        ''' The number in this name is not its value. PERFIL_74_DESAGRUPAR is 104 and shares its
        ''' text with 241, ModuloMesaCartaoAgrupamento, while 74 is GW_TABELA_DE_LOCALIDADES.
        ''' </summary>
        <Description("Permitir Agrupar / Desagrupar Mesa ou Cartão")> PERFIL_74_DESAGRUPAR = 104
        ''' <summary>
        ''' PERFIL_81_PREVIA_MOVIMENTO, Preview_Movimento and TelaPrevisaoMovimento are three names
        ''' for 81.
        ''' </summary>
        <Description("Perfil 81 Previa Movimento")> PERFIL_81_PREVIA_MOVIMENTO = 81
        <Description("Perfil Operador Gravar")> PERFIL_OPERADOR_GRAVAR = 225
        <Description("Perfil Operador Visualizar")> PERFIL_OPERADOR_VISUALIZAR = 107
        <Description("Portaria Desistencia Cartao")> Portaria_Desistencia_Cartao = 108
        <Description("Portaria Geracao Cartao")> Portaria_Geracao_Cartao = 226
        <Description("Portaria Gera Cartao")> PortariaGeraCartao = 227
        <Description("Portaria Permitir Alterar Produto Para Sem Valor Criar Cartao Vip")> PortariaPermitirAlterarProdutoParaSemValorCriarCartaoVip = 111
        <Description("Portaria Permitir Criar Cartao Com Ou Sem Dados Pre Cadastro")> PortariaPermitirCriarCartaoComOuSemDadosPreCadastro = 112
        <Description("Portaria Validacao")> PortariaValidacao = 113
        <Description("Portaria Validacao Permitir Incluir Cliente Sem Preencher Cpf")> PortariaValidacaoPermitirIncluirClienteSemPreencherCpf = 228
        <Description("Perfil 81 Previa Movimento")> Preview_Movimento = 81
        <Description("Produto")> Produto = 229
        <Description("Produto Cancelamento")> produto_cancelamento = 230
        <Description("Quantidade De Pessoas")> Quantidade_de_Pessoas = 231
        <Description("Permitir Aplicar Descontos")> RealizaDesconto = 119
        <Description("Recebimento Vendas Abre Cadastro Cliente")> Recebimento_vendas_abre_cadastro_cliente = 120
        <Description("Fechar Comprovante")> ReimpressaoFechamento = 72
        <Description("Permitir Visualizar Cupons")> REIMPRIMIR_CUPONOM = 80
        <Description("Reimprimir Cuponom Url")> REIMPRIMIR_CUPONOM_URL = 232
        <Description("Visualizar totais do Mapa Salão")> ResumoMapaSaloaoTouch = 233
        <Description("Pagar Retirada")> RetiradaCaixa = 66
        <Description("Salvar Arquivo Digital")> SALVAR_ARQUIVO_DIGITAL = 235
        <Description("Permitir Acesso a Area Administrativa TEF")> TefAdm = 63
        <Description("Tela Cadastro Desconto")> TelaCadastroDesconto = 131
        <Description("Tela Cadastro Formas Recebimento")> TelaCadastroFormasRecebimento = 125
        <Description("Tela Cadastro Grupo Sub Grupo")> TelaCadastroGrupoSubGrupo = 126
        <Description("Tela Cadastro Operadores")> TelaCadastroOperadores = 124
        <Description("Tela Cadastro Perfil")> TelaCadastroPerfil = 128
        <Description("Tela Calculo Parcial")> TelaCalculoParcial = 93
        <Description("Tela Cmv")> TelaCMV = 91
        <Description("Perfil 71 Relatorio Resumo Comissoes Tef Origem")> TelaComissaoImprimir = 71
        <Description("Tela Comissoes")> TelaComissoes = 116
        <Description("Tela Controle Estacionamento")> TelaControleEstacionamento = 137
        <Description("Tela Cortesias")> TelaCortesias = 106
        <Description("Tela Couvert")> TelaCouvert = 97
        <Description("Tela Cupons Vinculados")> TelaCuponsVinculados = 145
        <Description("Tela Descontos")> TelaDescontos = 98
        <Description("Tela Faturamento")> TelaFaturamento = 144
        <Description("Tela Mapa Salao Config")> TelaMapaSalaoConfig = 94
        <Description("Tela Pagamento Retirada")> TelaPagamentoRetirada = 100
        <Description("Tela Pendura")> TelaPendura = 96
        <Description("Tela Pendura Agrupados")> TelaPenduraAgrupados = 115
        <Description("Perfil 81 Previa Movimento")> TelaPrevisaoMovimento = 81
        <Description("Tela Produtos Excluidos")> TelaProdutosExcluidos = 114
        <Description("Tela Produtos Insumos")> TelaProdutosInsumos = 92
        <Description("Tela Relatorio Bloqueios")> TelaRelatorioBloqueios = 118
        <Description("Tela Relatorio Transferencia Mesa")> TelaRelatorioTransferenciaMesa = 117
        <Description("Tela Relatorio Venda Produto")> TelaRelatorioVendaProduto = 110
        <Description("Tela Rel Cadastro Produto")> TelaRelCadastroProduto = 127
        <Description("Tela Troco Extra")> TelaTrocoExtra = 109
        <Description("Permitir Incluir Troco")> TrocoExtra = 61
        <Description("Unidade Medida Cadastro")> UNIDADE_MEDIDA_CADASTRO = 156
        <Description("Valida Cartao Portaria")> ValidaCartaoPortaria = 157
        <Description("Permitir Aplicar Descontos")> vendas_acesso_desconto = 158
        <Description("Vendas Comissao Por Data")> VENDAS_COMISSAO_POR_DATA = 159
        <Description("Permitir Reabertura de Mesas")> Vendas_Mesa_Reabrir_Mesa_Fechada = 160
        <Description("Vendas Sngpc")> VENDAS_SNGPC = 161
        <Description("Vendas Tabela De Preco")> VENDAS_TABELA_DE_PRECO = 162
        <Description("Visualizar Arquivo Digital")> VISUALIZAR_ARQUIVO_DIGITAL = 163
        <Description("Permitir Visualizar Cupons")> VisualizarCuponsDoDia = 80
        ''' <summary>
        ''' EMITIR_CFOP (213) and EMITIR_CODIGO_NCM (214) follow the alphabetical run, which is
        ''' harmless because values are explicit. No other member uses 213 or 214.
        ''' </summary>
        <Description("Emitir Cfop")> EMITIR_CFOP = 213
        <Description("Emitir Codigo Ncm")> EMITIR_CODIGO_NCM = 214
    End Enum

End Namespace
