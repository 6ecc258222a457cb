''' <summary>
''' Values follow declaration order from 0; append new modules to keep numbers.
''' </summary>
Public Enum ModuloSistema
    OFFICE
    VENDAS
    MICRO_TERMINAL
    IMPRESSOR
    TABLET
    OUTROS
    Aplicacao
    APP
    App_Delivery
    AutoAtendimento
    Babilonia
    Balc
    ' The counter sale, which the engine handles as BALCAO, under the names 019 (GwVendas) also writes for it (its receipt
    ' hands GwPedidoRestaurante's sale to 048 as the counter's). Under Mono ToString of a value with several names gives the
    ' one that a binary search over the sorted values meets first: with the members as they stand, the last of these, BALCAO
    ' (the module text a counter sale keeps); likewise CARTAO, DELIVERY and MESA below in the order they stand (the entrance
    ' desk's Portaria is the card it charges). Aliases stay beside their value: one out of order makes Mono sort the values,
    ' and its sort mixes the names.
    Balcão
    SMS = Balcão
    Venda = Balcão
    GwPedidoRestaurante = Balcão
    BALCAO = Balcão
    BALCAO_ENTREGA
    Bar
    Belnonex
    BILHETEIRO
    BILHETERIA
    CADASTRO
    CadastroDeNfce
    CADASTROS
    Caixa
    CARTAO
    Portaria = CARTAO
    CartaoBalcao
    CartaoComanda
    Comanda
    ComandaEletronica
    communicate
    Configuracao
    Configuracoes
    ControleComanda
    ControlePagamentoRetirada
    DELIVERY
    GwPedidoDelivery = DELIVERY
    DeliveryCartao
    DeliveryIfood
    DeliveryLanches
    DeliveryMesa
    DeliveryPizza
    Desenvolvimento
    DesenvolvimentoGeral
    ESPECIFICO
    EvraFen
    FastFood
    Ficha
    FINANCEIRO
    Fiscal
    Forma_Pagamento
    Frente_Caixa
    FrenteSelfService
    GERAL
    GeralDll
    GerenciadorWeb
    GESTAO
    GestorEmpresarial
    Gw
    GWCADASTRO
    GWManutencao
    GwMonitorPedidos
    GWPDV_PRINCIPIO
    GwPenduraRestaurante
    GwRecebimentoDeVenda
    GwRecebimentoMesa
    GwSupermercado
    gwVendas
    GwVendasNet
    IFOOD
    INDEFINIDO
    Integracao
    JOB
    Lanchonete
    Listagem
    Manutencao
    Manutencao_Reparar
    GwMesaRestaurante
    MESA = GwMesaRestaurante
    MESA_CARTAO
    MesaCartao
    MesaLancamento
    Mesas
    MODULO_BALCAO
    MODULO_BOX
    MODULO_CARTAO
    MODULO_DELIVERY
    MODULO_EVENTO
    MODULO_MESA
    MODULO_RECEBIMENTO
    ModuloCadastro
    ModuloVendas
    MonitorPedido
    MonitorPedidos
    NAO_DEFINIDO
    NaoInformado
    Nenhum
    NONE
    ORCAMENTO
    Outro_Sistema
    Padrao
    PAINEL_PEDIDOS
    PainelDeSenha
    Pdv
    Pedido
    PEDIDO_DELIVERY
    PedidoEletronico
    PENDURA
    PontoDeVenda
    PontoVenda
    PortariaRecreacao
    Provedor
    Restaurante
    SALAO
    Schemas
    Servidor
    servidor_geral
    SISTEMA_MODULO_RESTAURANTE
    SISTEMA_MODULO_SUPERMERCADO
    Site
    Supermercado_Consumidor
    SVC
    Tele
    TerminaisDeLancamento
    TESTE_KDS
    TorvaBex
    Totem
    Troca
    UTILITARIOS
    VAZIO
    VendaControle
    VendaRapida
    VENDAS_DELIVERY
    VENDAS_RESTAURANTE
    VendasPos
    Voucher
End Enum
