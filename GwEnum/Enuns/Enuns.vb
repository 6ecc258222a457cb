' Groups the program's option sets as enums in one namespace. Most members take implicit values
' from their position, counting from 0. An alias written as Name = OtherMember shares its target's
' number, so both names read and store as the same value. A member without a value that follows an
' alias continues from the alias's number, which keeps each list without gaps. The
' System.ComponentModel import supplies the Description attribute that StatusPolling uses for its
' short status codes.
Imports System.ComponentModel

Namespace Enuns

    ''' <summary>
    ''' Every value here is explicit, so reordering lines changes nothing, but a new member needs a
    ''' number not yet taken. Each kind of column sits in one unbroken run: 0 to 7 are table-level
    ''' names, and the runs below continue up to 133.
    ''' </summary>
    Public Enum TipoCampoTabela
        createTable = 0
        TABELA = 1
        TableCreate = 2
        tpTabela = 3
        tctTabela = 4
        gwTabela = 5
        procedureTabel = 6
        TableComment = 7

        ''' <summary>
        ''' Index and key names take 8 to 18, and the single unique-constraint name takes 19.
        ''' </summary>
        Indice = 8
        INDEX = 9
        ISINDEX = 10
        CriaIndexAuto = 11
        campoIndex = 12
        gwChaveIndice = 13
        chaves = 14
        Chave = 15
        ChavePrimaria = 16
        Primary = 17
        pk = 18

        UniquE = 19

        ''' <summary>
        ''' Short text kinds take 20 to 33, medium and long text take 34 to 44.
        ''' </summary>
        VARCHAR = 20
        VarcharComTamanhoEspecificado = 21
        tpVarchar = 22
        gwVarchar = 23
        tctVarChar = 24
        tVarchar = 25
        tcString = 26
        nString = 27
        TextoSMALL = 28
        CARACTERE = 29
        ALFANUMERICO = 30
        tpChar = 31
        varcharIncremento = 32
        chaveIntegraco = 33

        mediumtext = 34
        tcMemo = 35
        textogrande = 36
        campoTextoGrande = 37
        MemoLog = 38
        tcMensagem = 39
        tcJson = 40

        LONGTEXT = 41
        texto_longo = 42
        textoLongo = 43
        TextoLONG = 44

        ''' <summary>
        ''' Integer kinds take 45 to 58, booleans take 59 to 69 and small integers take 70 to 71.
        ''' </summary>
        INTEIRO = 45
        tInteiro = 46
        tpInt = 47
        gwInteiro = 48
        tcInteiro = 49
        campoInteiro = 50
        nInt = 51
        ''' <summary>
        ''' Brackets only escape a keyword, so the member's name is plain integer; the same holds
        ''' for [BOOLEAN], [LONG], [DOUBLE], [Decimal] and [date].
        ''' </summary>
        [integer] = 52
        numero = 53
        inteiro4 = 54
        numero_medio = 55
        inteiro1 = 56
        AutoIncremento = 57
        CaixaAutoIncremento = 58

        checkbox = 59
        BOOLEANO = 60
        tcBoolean = 61
        tctBit = 62
        bit = 63
        [BOOLEAN] = 64
        boleano = 65
        Logico = 66
        nBool = 67
        Habilita = 68
        consistencia = 69

        tcShort = 70
        campoInteiroSmall = 71

        ''' <summary>
        ''' 64-bit integers take 72 to 81; Long_ (74) and [LONG] (75) are different values, not
        ''' aliases.
        ''' </summary>
        tpBigInt = 72
        int64 = 73
        Long_ = 74
        [LONG] = 75
        inteiroLong = 76
        tLongint = 77
        Inteiro_Grande = 78
        numero_longo = 79
        campoBigint = 80
        tctInt8 = 81

        ''' <summary>
        ''' Floating point takes 82 to 85, decimals take 86 to 90 and money takes 91 to 97.
        ''' </summary>
        [DOUBLE] = 82
        tctDouble = 83
        numero_fracionado = 84
        gwFloat = 85

        [Decimal] = 86
        gwDecimal = 87
        tDecimal = 88
        decimal_ = 89
        decimais = 90

        MONETARIO = 91
        tpMoney = 92
        Money = 93
        currency = 94
        CurrencyAlternativo = 95
        DINHEIRO = 96
        moeda = 97

        ''' <summary>
        ''' Dates take 98 to 106, and date-time kinds, with time at the end, take 107 to 118.
        ''' </summary>
        DATA = 98
        tpDate = 99
        tcData = 100
        tData = 101
        DataSimples = 102
        [date] = 103
        datas = 104
        gwData = 105
        tctDate = 106

        datahora = 107
        datetime = 108
        tcDateTime = 109
        tpDateTime = 110
        tctDateTime = 111
        gwDataHora = 112
        tDatahora = 113
        data_horario = 114
        Data_Hora = 115
        DataHoraLog = 116
        campoDatahora = 117
        time = 118

        tcBinario = 119
        tCblob = 120

        ''' <summary>
        ''' From 121 onward the names follow alphabetical order rather than one kind of column.
        ''' </summary>
        ALTERCAMPO = 121
        Caixa = 122
        campoTexto = 123
        cotacao = 124
        gwTexto = 125
        Ignorar = 126
        NENHUM = 127
        tctText = 128
        tEixo = 129
        text = 130
        texto = 131
        Textonormal = 132
        tIdentificacao = 133
    End Enum

    ''' <summary>
    ''' The implicit members run from NOVA = 0 to Acai = 12, for example EstoquePerdas = 5, so
    ''' Perdas is also 5. Every alias below names its value, so none moves the count. A member added
    ''' without a value after VELHA would become 2 and collide with app.
    ''' </summary>
    Public Enum VersaoSistemaEnum
        NOVA
        ANTIGA
        app
        Balcao
        Desktop
        EstoquePerdas
        MODO_1_3_1
        Restaurante
        Restaurante_VersaoAntiga
        Restaurante_VersaoAntiga_Movimento
        VENDAS
        web
        Acai
        Perdas = EstoquePerdas
        Acumulado = NOVA
        ' The programs' names for the two versions that VerificaVersaoNovaAntiga tells apart.
        FULL = ANTIGA
        STANDARD = NOVA
        Versao_Antiga = ANTIGA
        VersaoSelecioneNovoAntigo = NOVA
        DLL = ANTIGA
        VELHA = ANTIGA
        ' In this order Mono names the two values NOVO and Versao_Antiga: 044's label shows their first letters, (N) and (V).
        NOVO = NOVA
    End Enum

    ''' <summary>
    ''' Implicit members and aliases alternate, and each implicit member after an alias counts on
    ''' from it: AUTOSERVICO 0, CardapioDigital 1, LINK_DE_PEDIDOS 2, EVRAFEN 3, up to SISTEMA_GW 13
    ''' and WEB_SOFT 14.
    ''' </summary>
    Public Enum AplicativosGw
        ' 020's QR-code screen lists its apps under one name of each pair (its caption in the comment), and
        ' cls_evrafen_app_qrcode.Gravar builds the link under the other. Each pair stands in the order in which Mono's ToString
        ' (the name its binary search over the sorted values meets first) gives the screen's name, the one the screen turns into
        ' its location text (_ to space) and the rows of gw_mobile_qrcode keep as aplicativo.
        AUTOSERVICO
        CardapioDigital
        CARDAPIO_DIGITAL = CardapioDigital ' CARDÁPIO DIGITAL
        ''' <summary>
        ''' LINK_DE_PEDIDOS follows CARDAPIO_DIGITAL, which is 1, so it takes 2, and Delivery shares
        ''' that 2.
        ''' </summary>
        LINK_DE_PEDIDOS ' LINK DE PEDIDOS
        Delivery = LINK_DE_PEDIDOS
        EVRAFEN
        EVRAFEN_APP ' GARÇOM WEB APP
        EvraFenApp = EVRAFEN_APP
        AUTO_ATENDIMENTO_CARTAO_INDVIDUAL ' AUTO ATENDIMENTO CARTÃO
        EvraFenAppComanda = AUTO_ATENDIMENTO_CARTAO_INDVIDUAL
        EvraFenComanda
        AUTO_ATENDIMENTO_VIDEO_JOGO = EvraFenComanda ' BALCAO
        ''' <summary>
        ''' GARCOMSISTEMA follows AUTO_ATENDIMENTO_VIDEO_JOGO, which is 6, so it takes 7;
        ''' MobileSoftBelnonex then takes 8.
        ''' </summary>
        GARCOMSISTEMA
        MobileSoftBelnonex
        AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO = MobileSoftBelnonex ' AUTO ATENDIMENTO MESA
        NUMERO_AVULSO ' NUMERO AVULSO
        MobileSoftBelnonexComanda = NUMERO_AVULSO
        PDV
        BALCAO_AUTO_ATENDIMENTO ' PORTARIA
        Portaria = BALCAO_AUTO_ATENDIMENTO
        PORTARIA_PRE_CADASTRO ' PORTARIA PRÉ-CADASTRO
        PreCadastro = PORTARIA_PRE_CADASTRO
        SISTEMA_GW
        WEB_SOFT
    End Enum

    ''' <summary>
    ''' Padrao is 0, so a field of this type left at its default already means Padrao.
    ''' </summary>
    Public Enum OrdenacaoCadastrosGerais
        Padrao
        APP
        Codigo
        CodigoASC
        ComandaASC
        DESCRICAO
        DESCRICAO_DESC
        DESCRICAO_PRODUTO
        DescricaoGrupoSubGrupo
        GRUPO_SUBGRUPO
        GruposSubgruposPorGrupo
        Id
        Nome
        nome_produto
        NomeASC
        NomeDESC
        Ordem
        ORDEM_APP
        ORDENACAO_MANUAL
        ORDENAR_APP
        ORDENAR_CODIGO
        ORDENAR_POR_CODIGO_AZ
        ORDENAR_POR_CODIGO_DESC
        PorCodigoPlu
        PRODUTO
        SUBGRUPO
        subgrupoasc
    End Enum

    Public Enum AgrupamentoRecebimento
        NENHUM
        AGRUPADO
        NORMAL
        PorClientePendura
        PorDescricao
        PorTipo
        SemAgrupamento
    End Enum

    Public Enum NfeStatusOperacao
        TODOS
        AFATURAR
        BAIXADA
        CANCELADA
        CANCELADO
        CIENCIA
        Confirmada
        CONFIRMADO
        DESCONHECIMENTO
        DISPONIVEIS
        EVENTO_VALIDO
        FATURADO
        Importada
        NAO_REALIZADA
        PENDENTE
        PENDENTES
        TODAS
        TODASAUTORIZADAS
    End Enum

    Public Enum PainelStatusPedido
        Cancelar
        CONSULTA_PEDIDOS_PREPARO
        CONSULTA_PEDIDOS_PRONTOS
        ENTREGUE
        Expedicao
        FAZER
    End Enum

    Public Enum PainelSenha
        Todos
        BALCAO
        DELIVERY
    End Enum

    Public Enum CampoCalculo
        ACRESCIMO
        DESCONTO
        OPCAO_CUPOM_NAO_FISCAL_PARCIAL_SOMA_OPERACAO
        OPCAO_CUPOM_NAO_FISCAL_PARCIAL_SOMA_OPERACAO_LIQUIDA
        OPCAO_CUPOM_NAO_FISCAL_TOTAL_SOMA_OPERACAO
        OPCAO_CUPOM_NAO_FISCAL_TOTAL_SOMA_OPERACAO_LIQUIDA
        OPCAO_CUPOM_PRODUTO_SOMA_OPERACAO
        OPCAO_CUPOM_PRODUTO_SOMA_OPERACAO_LIQUIDA
        SERVICO
        SERVICO_COM_PRODUTO
        SERVICO_DELIVERY
        SUBTOTAL
        TOTAL
        TOTAL_COM_SERVICO
        TOTAL_SEM_SERVICO
    End Enum

    Public Enum SetorComissaEnum
        Todos
        Delivery
        Entrega
        MESA
        Servico
        TOTAL_SEM_DELIVERY
    End Enum

    Public Enum SetorRepiqueEnum
        Todos
        Automatico
        GESTOR
        Manual
        Sistema
        TOTAL
    End Enum

    ''' <summary>
    ''' Google shares 0 with GoogleMaps, and OpenStreet follows the alias, so it takes 1.
    ''' </summary>
    Public Enum MapaEmpresa
        GoogleMaps
        Google = GoogleMaps
        OpenStreet
    End Enum

    Public Enum TipoApp
        AnotaAi
        ApplicationClub
        ApplicationFood
        ApplicationRAPP
        ApplicationTKAPP
        AUTO_ATENDIMENTO
        BALCAO
        IFOOD_V1
        OpenDelivery
        PlayerApp
        Rappi
        TABLET
        TEMPO_REAL
    End Enum

    ''' <summary>
    ''' Nenhum is 0, the value a field of this type holds before anything is assigned.
    ''' </summary>
    Public Enum RegimeTributario
        Nenhum
        Cooperativa
        Estimativa
        Imune
        Isenta
        LucroPresumido
        LucroReal
        MicroempreendedorIndividual
        MicroempresaMunicipal
        MicroEmpresarioEmpresaPequenoPorte
        NaoInformado
        Não_Optante_pelo_simples_nacional
        OptanteSimplesNacional
        PessoaDireitoProvado
        SimplesNacional
        SimplesNacionalExcessoSublimiteReceitaBruta
        SociedadeDeProfissionais
        tributacao_normal
    End Enum

    Public Enum DFeModeloDocumento
        NFe
        NFCe
        SAT
        NFSe
        HBL_NFCE
        HBL_SAT
        Nota_Fiscal_Eletronica
    End Enum

    Public Enum ConfigMultNFCe
        Caixa
        Contigencia
        Escritorio
        NFCeNFe
        Principal
        SEFAZ
    End Enum

    ' 047 saves LAYOUT1..4 under the descriptive names, 030 reads and writes them as Layout1..4 and 047 shows 0..2 as LAYOUT1..3;
    ' the fourth is saved and shown by ToString, which gives LAYOUT4 (the first name of its value, see PainelTela).
    Public Enum ModeloImpressaoPedido
        ''' <summary>
        ''' Each Layout n is n minus 1: Layout1 is 0, Layout3 is LayoutComUnidade, 2, and LAYOUT4 is
        ''' 3, shared with LayoutAlternativoComUnidade.
        ''' </summary>
        LayoutPadrao
        Layout1 = LayoutPadrao
        LayoutAlternativoSimples
        Layout2 = LayoutAlternativoSimples
        LayoutComUnidade
        Layout3 = LayoutComUnidade
        LAYOUT4
        LayoutAlternativoComUnidade = LAYOUT4
    End Enum

    ''' <summary>
    ''' Falha follows the alias erro, which is 1, so it takes 2; Sucesso stays 0.
    ''' </summary>
    Public Enum TipoRetornoApi
        Sucesso
        ContemErro
        erro = ContemErro
        Falha
    End Enum

    ' 034's virtual manager filters by period (Cadastro), order (Pedido) and control number (Controle); GerenteVirtualGetDados
    ' names them DataEmissao, NumeroPedido and NumeroControle.
    Public Enum GerenteVirtualSetor
        ''' <summary>
        ''' The three values are Cadastro 0, Controle 1 and NumeroPedido 2, and each alias repeats
        ''' one of them.
        ''' </summary>
        Cadastro
        DataEmissao = Cadastro
        Controle
        NumeroControle = Controle
        NumeroPedido
        Pedido = NumeroPedido
    End Enum

    ' 030 reads the counter's "TELEFONE" as Telefone and any other option as Marcador; 047 shows them as comTelefone/semTelefone,
    ' 019 shows the phone fields for CELULAR.
    Public Enum BalcaoIdentificacaoOpcao
        ''' <summary>
        ''' CELULAR and its two aliases are 0; Cpf follows Telefone and so takes 1, and Marcador
        ''' with semTelefone is 2.
        ''' </summary>
        CELULAR
        comTelefone = CELULAR
        Telefone = CELULAR
        Cpf
        Marcador
        semTelefone = Marcador
    End Enum

    Public Enum FiltroRepique
        SemFiltro
        Atendente
        Caixa_Especifico
        Ficha_Especifica
        numero_pedido
        RepiquePorMovimento
        TOTAL
    End Enum

    Public Enum CertificadoModelo
        A1
        A3
        CertificadoX509
    End Enum

    Public Enum MicroTerminalProtocolo
        VT100
        GERTEC
    End Enum

    Public Enum ErpSoftware
        EVEREST
        Esphera
    End Enum

    Public Enum TipoArquivosFiscais
        todos
        emitidos
        naoEmitidos
        Pendentes
    End Enum

    Public Enum NFeDuplicada
        Chave_NFe
        Numero_Recibo
    End Enum

    Public Enum FiltroCupom
        Todos
        CUPOM
        CUPOM_SAT
        somenteCupomDaMovimentacao
        somenteCupomDoDiaAtual
        todasMovimentacao
    End Enum

    Public Enum statusImpressao
        Agendado
        Aguardando
        Pendente
    End Enum

    ' area_controle_painel: 'LOJA' reads as Loja, any other text (047 saves 'COZINHA') as Fabrica, the kitchen.
    Public Enum PainelAreaControle
        ''' <summary>
        ''' Loja and Uni are 0, while Fabrica and COZINHA are 1.
        ''' </summary>
        Loja
        Fabrica
        COZINHA = Fabrica
        Uni = Loja
    End Enum

    ' Two modes under 047's, 030's and 011's names; 047 saves and shows the mode by ToString, which looks the value up by a
    ' binary search over the names sorted by value (declaration order within a value): this order gives FULL and NORMAL.
    Public Enum PainelTela
        ''' <summary>
        ''' Only two numbers exist: windowed and its aliases are 0, and FULL and its three aliases
        ''' are 1.
        ''' </summary>
        windowed
        NORMAL = windowed
        TelaMetade = windowed
        FULL
        fullscreen = FULL
        TelaCheia = FULL
        PainelSemBorda = FULL
    End Enum

    Public Enum AgrupamentoPerdas
        Agrupado
        Desagrupado
        nao
    End Enum

    Public Enum TipoConteudo
        JSON
    End Enum

    Public Enum ModeloEtiquetadora
        Argox_OS_214_plus_series_PPLA
        Elgin9634
        ELGIN_L42_PRO
        Zebra_GK420T
    End Enum

    Public Enum CalendarioDelivery
        TODOS
        dataPrevisaoEntrega
        ENTREGUES
        POR_DIA
        Previsao
    End Enum

    Public Enum TipoNotaNfe
        ''' <summary>
        ''' The only member is 2, so a field left at its default holds 0, which has no name in this
        ''' enum.
        ''' </summary>
        NfeComplementar = 2
    End Enum

    Public Enum PesquisaFornecedor
        pesquisaCodigo
    End Enum

    Public Enum CatracaStatus
        BLOQUEADO
        LIBER
        LIBERADO
    End Enum

    Public Enum ModeloImpressoraProducaoEnum
        ''' <summary>
        ''' NaoDefinido is -1, so GENERICA is 0 and is the value of a field left at its default, not
        ''' NaoDefinido.
        ''' </summary>
        NaoDefinido = -1
        GENERICA
        Bematech
        BematechMP2800TH
        DarumaDr700
        DarumaDr800
        DIMEP
        ElginI7
        ElginI9
        Epson
        Montadora
        TAICON
    End Enum

    Public Enum ErpSetor
        DFe
        FINANCEIRO
        VENDAS
    End Enum

    Public Enum TipoEventoDFe
        Todos
        Cancelamento
        CartaCorrecao
        Desconhecido
    End Enum

    Public Enum SetorReferencia
        MANUTENCAO_GW
    End Enum

    Public Enum BalancaAutomatica
        Manual
        Automatica
    End Enum

    Public Enum SetorLojaSelecionada
        Financeiro
    End Enum

    Public Enum EstoqueInventario
        Final
        Inicial
    End Enum

    Public Enum DataMovimento
        Abertura_venda
        Baixa_titulo
        DATA_ABERTURA
        DATA_BAIXA
        data_base
        DATA_PEDIDO
        PEDIDO
        UltimoAcumulado
    End Enum

    Public Enum FinanceiroTravaLancamento
        Desativado
        Ano_Ativo
        Mes_Ativo
        Por_Dias
    End Enum

    Public Enum SetorFinanceiro
        Compra
        Despesas
        RECEBER
        Receita
        Receitas
    End Enum

    Public Enum PainelControle
        Controle
        Nome_Cliente
        NUMERO_PEDIDO
        Numeros_Comandas
        Portal
    End Enum

    Public Enum ModelosTerminais
        Gertec_ModeloAntigo
        Gertec_TC506
        WillTech16
    End Enum

    Public Enum ModeloOperacaoTerminal
        Cartao
        Consulta
        Expedicao
        Mesa
        Monitoramento
    End Enum

    Public Enum FatorFinanceiro
        porcentagem
        real
    End Enum

    Public Enum AcrescimoDesconto
        acrescimo
        desconto
    End Enum

    Public Enum OpcaoFiltroFiscal
        Todos
        DETALHA_CAIXA
        DIARIO
        NAO_EXISTE_VENDAS
        NPedidoInexistente
        PERIODO
        PorPeriodo
        RESUMO
        SelecaoManual
    End Enum

    Public Enum TabelaDescontoAcrescimo
        todos
        orcamento
        pdv
        tabela
    End Enum

    Public Enum AlteraCampoTabela
        Nenhum
        AtualizaValor
    End Enum

    Public Enum Email
        Anexo
    End Enum

    Public Enum OperatingSystems
        winXP
        winVista
        win7
        win8
        win10
    End Enum

    Public Enum Mapa
        Bing
        GoogleMaps
    End Enum

    Public Enum LayoutGuardiaoWeb
        LAYOUT1
        LAYOUT2
    End Enum

    ''' <summary>
    ''' The member is named ERROR; the brackets only escape the keyword.
    ''' </summary>
    Public Enum StatusLojaMonitor
        OK
        WARNING
        CLOSED
        [ERROR]
    End Enum

    Public Enum IfoodMerchantOperacoes
        DELIVERY
        TAKEOUT
        INDOOR
    End Enum

    ''' <summary>
    ''' ToString gives the long member name, such as PLACED. The short code, such as PLC, comes only
    ''' from reading the Description attribute through reflection. The eleven codes are all
    ''' different, though CAR is a prefix of CARF.
    ''' </summary>
    Public Enum StatusPolling
        <Description("PLC")> PLACED
        <Description("CFM")> CONFIRMED
        <Description("SPS")> SEPARATION_STARTED
        <Description("SPE")> SEPARATION_ENDED
        <Description("RTP")> READY_TO_PICKUP
        <Description("DSP")> DISPATCHED
        <Description("CAR")> CANCELLATION_REQUESTED
        <Description("CARF")> CANCELLATION_REQUEST_FAILED
        <Description("CON")> CONCLUDED
        <Description("CAN")> CANCELLED
        <Description("HSD")> HANDSHAKE_DISPUTE
    End Enum

    Public Enum TabelaHoraTipoPag
        Minutos
        Valor
    End Enum

    Public Enum ProdutoEspecial
        IS_PRINCIPAL
        IS_MONTAGEM
        IS_OBRIGATORIO
    End Enum

    Public Enum FiltroComissao
        TODOS
        VINCULADO
    End Enum

    ''' <summary>
    ''' Padrao is 0 and Muleki is 1, so an unset field reads as Padrao.
    ''' </summary>
    Public Enum ModeloImpressaoEtiqueta
        Padrao
        Muleki
    End Enum

End Namespace
