' Declares the enumerations, plus one interface, that the rest of the library uses for order
' states, delivery modes, payment kinds and event codes, grouped into namespaces per order source.
' Behaviour comes only from attributes. The Renegociacao enums carry Newtonsoft's
' StringEnumConverter, so they travel in JSON as member names. NegotiationReasons adds Portuguese
' display texts through DescriptionAttribute. Members without an explicit value take 0, 1, 2 and
' so on in declaration order, so inserting or reordering a member shifts the integer value of
' every later one.
Imports System.ComponentModel
Imports GwEnum.AnotaAi
Imports Newtonsoft.Json
Imports RestSharp
Imports Microsoft.VisualBasic

Public Enum EventoIFoodProvedorEnum
    token
    polling
End Enum

Public Enum StatusEmpresa
    ABERTO
    FECHADO
End Enum

Public Enum CheckAnotaAi
    EM_ANALISE
    EM_PRODUCAO
    PRONTO
    FINALIZADO
    CANCELADO
    NEGADO
    EM_CANCELAMENTO
End Enum

''' <summary>
''' Implementers return their orders asynchronously; appId defaults to Nothing, which for an Integer
''' is 0, so a caller that omits it passes 0.
''' </summary>
Public Interface IPlayer
    Function ObterPedidos(Optional appId As Integer = Nothing) As Task(Of List(Of cls_pedido_geral))
End Interface

Public Enum OpcaoGwMobileApiEnum
    OBTER_PEDIDOS
    BAIXAR_PEDIDOS
End Enum

Public Enum OperacaoMetodoEnum
    GRAVAR
    ALTERAR
    EXCLUIR
End Enum

Public Enum TemplateEnum
    PADRAO
End Enum

Public Enum statusOperacaoLojaEnum
    AVAILABLE
    UNAVAILABLE
End Enum

Public Enum TipoPedidoEnum
    DELIVERY
    TOGO
End Enum

Public Enum deliveredByEnum
    MERCHANT
    IFOOD
    NOT_APPLICABLE
End Enum

Public Enum deliveryMethodModeEnum
    DELIVERY
    TAKEOUT
    INDOOR
End Enum

Public Enum deliveryMethodIdEnum
    DEFAULT_IFOOD
    ECONOMIC
    PICKUP_AREA
    ''' <summary>
    ''' DEFAULT is bracketed because Default is a reserved word in Visual Basic; the member is still
    ''' named DEFAULT and, fourth in the list, has the value 3.
    ''' </summary>
    [DEFAULT]
    EXPRESS
    TABLE
    PRIORITY
    TURBO
    HIGH_DENSITY
End Enum

Public Enum setorImpressaoEnum
    FINALIZACAO_PEDIDO
    IMPRESSAO_GERAL
    EXPEDICAO
    CUPOM_FISCAL
End Enum

Public Enum StatusAnotaAi
    ACEITAR_PEDIDO
    PRONTO
    EXPEDICAO
End Enum

Public Enum tipoEntregaAnotaAi
    TAKE
    DELIVERY
    LOCAL
End Enum

Public Enum TipoProdutoAnotaAi
    variation
    extra
    flavor
    base
End Enum

Public Enum TipoProdutoEnum
    PIZZA
    HAMBURGUER
    INTEIRO
    COMBO
    OBSERVACAO
End Enum

Public Enum StatusProduto
    DESBLOQUEAR
    BLOQUEAR
End Enum

Public Enum StatusPollingEnum
    PLACED
    CONFIRMED
    INTEGRATED
    CANCELLED
    DISPATCHED
    DELIVERED
    CONCLUDED
    IMPORTADO
    READY_TO_PICKUP
    CONSUMER_CANCELLATION_REQUESTED
    NAO_HOMOLOGADO
    BOX_ASSIGNED
    ''' <summary>
    ''' HANDSHAKE_DISPUTE and HANDSHAKE_SETTLEMENT spell the same names as the fullCode strings the
    ''' cancellation handler filters on, but that handler compares plain strings, so renaming these
    ''' members does not change its filter.
    ''' </summary>
    HANDSHAKE_DISPUTE
    HANDSHAKE_SETTLEMENT
End Enum

Public Enum CancelationCode
    ''' <summary>
    ''' Numbering starts at 501 and counts up from there: DUPLICATE_APPLICATION is 502 and
    ''' INTERNAL_DIFFICULTIES_OF_THE_RESTAURANT is 509.
    ''' </summary>
    SYSTEMIC_ISSUES = 501
    DUPLICATE_APPLICATION
    UNAVAILABLE_ITEM
    RESTAURANT_WITHOUT_DELIVERY_PERSON
    OUTDATED_MENU
    ORDER_OUTSIDE_THE_DELIVERY_AREA
    BLOCKED_CUSTOMER
    OUTSIDE_DELIVERY_HOURS
    INTERNAL_DIFFICULTIES_OF_THE_RESTAURANT
    ''' <summary>
    ''' The explicit 511 leaves 510 unassigned, and DELIVERY_PROBLEM then takes 512; a member
    ''' inserted just above this line would take 510 without moving these two.
    ''' </summary>
    RISK_AREA = 511
    DELIVERY_PROBLEM
End Enum

Namespace AnotaAi
    ''' <summary>
    ''' Shares its first six names and their values 0 to 5 with the root-level CheckAnotaAi; the
    ''' seventh differs, SOLICITACAO_CANCELAMENTO here against EM_CANCELAMENTO there, both 6.
    ''' </summary>
    Public Enum AnotaAiStatusPedido
        EM_ANALISE
        EM_PRODUCAO
        PRONTO
        FINALIZADO
        CANCELADO
        NEGADO
        SOLICITACAO_CANCELAMENTO

        ''' <summary>
        ''' Set to -2 explicitly, so it cannot collide with the implicit values 0 to 6 above; -1
        ''' stays unused in this enum.
        ''' </summary>
        PEDIDO_AGENDADO_ACEITO = -2

    End Enum
End Namespace

Namespace OpenDelivery
    Public Enum OrderTimingEnum
        INSTANT
        SCHEDULED
    End Enum
    Public Enum OrderTypeEnum
        DELIVERY
        TAKEOUT
        INDOOR
    End Enum
    Public Enum DeliveredTypeEnum
        MERCHANT
        MARKETPLACE
    End Enum
    Public Enum ReceiveTypeEnum
        MARKETPLACE
        MERCHANT
        LOGISTIC_SERVICES
    End Enum
    Public Enum EventTypeEnum
        CREATED
        CONFIRMED
        READY_FOR_PICKUP
        PICKUP_AREA_ASSIGNED
        DELIVERED
        CONCLUDED
        CANCELLATION_REQUESTED
        CANCELLATION_REQUEST_DENIED
        CANCELLED
        ORDER_CANCELLATION_REQUEST
        CANCELLED_DENIED
        DISPATCHED
    End Enum
    Public Enum DiscountTypeEnum
        CART
        DELIVERY_FEE
        ITEM
    End Enum
    Public Enum SponsorshipType
        MARKETPLACE
        MERCHANT
    End Enum
    Public Enum TakeoutTypeEnum
        ''' <summary>
        ''' Bracketed for the same reason as in deliveryMethodIdEnum; here it is the first member,
        ''' so its value is 0.
        ''' </summary>
        [DEFAULT]
        PICKUP_AREA
    End Enum
    Public Enum FeeTypeEnum
        DELIVERY_FEE
        SERVICE_FEE
        TIP
    End Enum
    Public Enum IndoorTypeEnum
        [DEFAULT]
        PLACE
        TAB
    End Enum
    Public Enum PaymentMethodTypeEnum
        PREPAID
        PENDING
    End Enum
    Public Enum PaymentMethodEnum
        CREDIT
        DEBIT
        MEAL_VOUCHER
        FOOD_VOUCHER
        DIGITAL_WALLET
        PIX
        CASH
        CREDIT_DEBIT
        CUPON
        REDEEM
        PREPAID_REDEEM
        OTHER
    End Enum
    Public Enum PaymentBrandEnum
        VISA
        MASTERCARD
        DINERS
        AMEX
        HIPERCARD
        ELO
        AURA
        DISCOVER
        VR_BENEFICIOS
        SODEXO
        TICKET
        GOOD_CARD
        BANESCARD
        SOROCARD
        POLICARD
        VALECARD
        AGICARD
        JCB
        CREDSYSTEM
        CABAL
        GREEN_CARD
        VEROCHEQUE
        AVISTA
        OTHER
    End Enum
    Public Enum ProductUnitEnum
        UN
        KG
        L
        OZ
        LB
        GAL
    End Enum
End Namespace

Namespace Rappi
    Public Enum DeliveryMethod
        delivery
        marketplace
        pickup
    End Enum
    Public Enum ItemType
        product
        topping
    End Enum
    Public Enum PaymentMethod
        rappi_pay
        cc
        cash
        paypal
        edenred
        webpay
        masterpass
        dc
        pos_terminal
        elo
        sodexo
        vale_r
        ticket_r
        alelo
        visa_checkout
        google_pay
        rappicorp
        PSE
        PIX
        unknown
    End Enum
End Namespace

Namespace Ifood.Renegociacao

    ''' <summary>
    ''' StringEnumConverter makes Json.NET write and read these values as member names, such as
    ''' "CANCELLATION", rather than integers, so renaming a member changes the JSON text it maps to.
    ''' </summary>
    <JsonConverter(GetType(Converters.StringEnumConverter))>
    Public Enum action
        CANCELLATION
        PARTIAL_CANCELLATION
        PROPOSED_AMOUNT_REFUND
    End Enum

    <JsonConverter(GetType(Converters.StringEnumConverter))>
    Public Enum handshakeType
        AFTER_DELIVERY
        DELAY
        PREPARATION_TIME
        AFTER_DELIVERY_PARTIALLY
    End Enum

    <JsonConverter(GetType(Converters.StringEnumConverter))>
    Public Enum handshakeGroup
        CUSTOMER_ORDER_SUPPORT
    End Enum

    <JsonConverter(GetType(Converters.StringEnumConverter))>
    Public Enum status
        ACCEPTED
        REJECTED
        EXPIRED
        ALTERNATIVE_REPLIED
    End Enum

    <JsonConverter(GetType(Converters.StringEnumConverter))>
    Public Enum timeoutAction
        ACCEPT_CANCELLATION
        REJECT_CANCELLATION
        VOID
    End Enum

    <JsonConverter(GetType(Converters.StringEnumConverter))>
    Public Enum [type]
        REFUND
        BENEFIT
        ADDITIONAL_TIME
    End Enum

    <JsonConverter(GetType(Converters.StringEnumConverter))>
    Public Enum NegotiationReasons
        ''' <summary>
        ''' These Description texts are for display only; the converter above still writes and reads
        ''' the member name, not the text.
        ''' </summary>
        <Description("Alta demanda na loja")>
        HIGH_STORE_DEMAND
        <Description("Problemas de sistema na loja")>
        STORE_SYSTEM_ISSUES
        <Description("Falta de entregadores")>
        LACK_OF_DRIVERS
        <Description("Problemas operacionais.")>
        OPERATIONAL_ISSUES
        <Description("Pedido saiu para entrega")>
        ORDER_OUT_FOR_DELIVERY
        <Description("Entregador já está no endereço")>
        DRIVER_IS_ALREADY_AT_THE_ADDRESS
        <Description("Outros motivos")>
        OTHER_REASONS
        <Description("Problemas internos na Loja")>
        STORE_INTERNAL_DIFFICULTIES
        <Description("Cliente não concorda com o cancelamento")>
        CLIENTE_NAO_CONCORDA_COM_O_CANCELAMENTO
    End Enum

End Namespace
