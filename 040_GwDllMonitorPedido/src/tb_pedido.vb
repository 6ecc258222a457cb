' Data-transfer classes that mirror the JSON of a delivery order and are filled by
' Newtonsoft.Json, which binds each JSON key to the public field of the same name regardless of
' case. The base order class holds the header, address and total fields. The detailed class
' inherits it and adds lists of payments, vouchers, items, pizzas, combos, additionals and
' promotion groups, each built from the smaller classes below. One complement-category shape is
' reused under items, pizza parts, products and options, so changing it changes all of them. The
' classes hold no logic; callers read the fields after deserializing.
Imports Newtonsoft.Json

Public Class cls_pedido_delivery_direto
    Public id As Integer
    Public name As String
    Public email As String
    Public phone As String
    ''' <summary>
    ''' The attribute binds the JSON key date to this field. Like updated_at and scheduled_at, the
    ''' value stays raw text and is not parsed into a Date, so callers must parse it themselves.
    ''' </summary>
    <JsonProperty("date")>
    Public dateOrder As String
    Public updated_at As String
    ''' <summary>
    ''' These three fields are nullable, so a JSON null leaves Nothing here. A non-nullable numeric
    ''' or Boolean field keeps its default of zero or False when its key is missing, but makes
    ''' deserialization fail on an explicit null.
    ''' </summary>
    Public status As Integer?
    Public tax As Decimal?
    Public voucher_code As String
    Public voucher_discaunt As Decimal?
    Public payment_method As String
    Public notes As String
    Public street As String
    Public cep As String
    Public number As String
    Public city As String
    Public neighborhood As String
    Public complement As String
    Public reference_point As String
    Public forma_entrega As Integer
    Public table_name As String
    Public order_number As Integer
    Public troco As Decimal
    Public client_id As Integer
    Public payment_online As Boolean
    Public latitude As Decimal
    Public longitude As Decimal
    Public cpf_in_note As String
    Public printed As Boolean
    Public total_discount As Decimal
    Public taxa_extra As Decimal
    Public taxa_extra_title As String
    Public sub_total As Decimal
    Public total As Decimal

End Class

Public Class PaymentDeliveryDireto
    Public status_id As Integer
    Public status_name As String
    Public method As Integer
    Public method_name As String
End Class

Public Class VouchersDeliveryDireto
    Public voucher_discount As Decimal
    Public voucher_code As String
End Class

Public Class ItemOrderDeliveryDireto
    Public title As String
    Public quantity As Integer
    Public name As String
    Public price As Decimal
    Public total As Decimal
    Public notes As String
    Public ref As String
    Public variacao_ref As String
    ''' <summary>
    ''' Created empty so that an item whose JSON lacks this key still gives a list that can be
    ''' looped over. When the key is present, Newtonsoft's default handling adds the entries to this
    ''' existing instance.
    ''' </summary>
    Public ComplementCategories As New List(Of ComplementCategoriesDeliveryDireto)
End Class

Public Class PizzaOrdersDeliveryDireto
    Public quantity As Integer
    Public total_un As Decimal
    Public notes As String
    Public pizza_maior_valor As Boolean
    Public category As String
    ''' <summary>
    ''' All three lists start empty, so a pizza line without one of these keys loops zero times
    ''' instead of failing.
    ''' </summary>
    Public PizzaTamanho As New List(Of PizzaTamanhoDeliveryDireto)
    Public PizzaMassa As New List(Of PizzaMassaDelivaryDireto)
    Public PizzaSabor As New List(Of PizzaSaborDeliveryDireto)
End Class

Public Class PizzaTamanhoDeliveryDireto
    Public title As String
    Public qtd_sabor As Integer
    Public ref As String
    Public ComplementCategories As New List(Of ComplementCategoriesDeliveryDireto)
End Class

Public Class PizzaMassaDelivaryDireto
    Public title As String
    Public price As Decimal
    Public ref As String
End Class

Public Class PizzaSaborDeliveryDireto
    Public title As String
    Public price As Decimal
    Public ref As String
    Public ref_sabor_tamanho As String
    Public ComplementCategories As New List(Of ComplementCategoriesDeliveryDireto)
End Class

Public Class ComboOrdersDelivaryDireto
    Public quantity As Integer
    Public total_un As Decimal
    Public combo_title As String
    Public ref As String
    Public ComboItens As New List(Of ComboItensDeliveryDireto)
End Class

Public Class ComboItensDeliveryDireto
    Public price As Decimal
    Public item_name As String
    Public price_name As String
    Public ref As String
    Public variacao_ref As String
End Class

Public Class OrderAdditionalsDeliveryDireto
    Public title As String
    Public text_input As Boolean
    Public Additionals As New List(Of AdditionalsDeliveryDireto)
End Class

Public Class AdditionalsDeliveryDireto
    Public ref As String
    Public quantity As Integer
    Public price_un As Decimal
    Public txt_input As String
    Public title As String
    Public total As Decimal
End Class

Public Class PromotionGroupOrdersDeliveryDireto
    Public id As Integer
    Public name As String
    Public quantity As Integer
    Public notes As String
    Public type As Integer
    Public value As Decimal
    Public ref As String
    ''' <summary>
    ''' Created up front like the lists, so Bonus is not Nothing when the key is absent from the
    ''' JSON.
    ''' </summary>
    Public bonus As New BonusDeliveryDireto
    Public Products As New List(Of ProductsDeliveryDireto)
    Public total As Decimal
End Class

Public Class BonusDeliveryDireto
    Public type As Integer
    ''' <summary>
    ''' Held as text, while the amounts elsewhere are Decimal, so it must be converted before any
    ''' arithmetic.
    ''' </summary>
    Public value As String
End Class

Public Class ProductsDeliveryDireto
    Public id As Integer
    Public type As String
    Public name As String
    Public calculation As Integer
    Public quantity As Integer
    Public subtotal As Decimal
    Public Options As New List(Of OptionsDeliveryDireto)
    Public ComplementCategories As New List(Of ComplementCategoriesDeliveryDireto)
End Class


Public Class OptionsDeliveryDireto
    Public id As Integer
    Public title As String
    Public price_un As Decimal
    Public quantity As Integer
    Public ref_sabor_tamanho As String
    Public ref_variacao As String
    Public subtotal As Decimal
    Public ComplementCategories As New List(Of ComplementCategoriesDeliveryDireto)
End Class

''' <summary>
''' This one shape nests under items, pizza sizes, flavors, products and options. Reading every
''' complement of an order therefore means walking each of those places.
''' </summary>
Public Class ComplementCategoriesDeliveryDireto
    Public id As Integer
    Public title As String
    Public complements As New List(Of ComplementDeliveryDireto)
End Class

Public Class ComplementDeliveryDireto
    Public id As Integer
    Public quantity As Integer
    Public title As String
    Public price_un As Decimal
    Public subtotal As Decimal
    Public total As Decimal
    Public ref As String
End Class

Public Class FidelityProgram
    Public award As String
    Public award_item As String
End Class

''' <summary>
''' Deserializing into this class fills the inherited flat fields and every nested list below in one
''' call, because Newtonsoft also binds the fields of the base class.
''' </summary>
Public Class PedidoDetalhadoDeliveryDireto
    Inherits cls_pedido_delivery_direto
    Public FidelityProgram As New FidelityProgram()
    ''' <summary>
    ''' A list, so one order can carry several payment entries, each with its own status and method
    ''' codes.
    ''' </summary>
    Public Paymet As New List(Of PaymentDeliveryDireto)
    Public Vouchers As New List(Of VouchersDeliveryDireto)
    Public ItemOrder As New List(Of ItemOrderDeliveryDireto)
    Public PizzaOrders As New List(Of PizzaOrdersDeliveryDireto)
    Public ComboOrders As New List(Of ComboOrdersDelivaryDireto)
    Public OrderAdditionals As New List(Of OrderAdditionalsDeliveryDireto)

    Public PromotionGroupOrders As New List(Of PromotionGroupOrdersDeliveryDireto)
    Public is_scheduled As Boolean
    Public scheduled_at As String
    Public min_time As Integer
    Public max_time As Integer
    Public origin As Integer

End Class

''' <summary>
''' A small result object holding a numeric code, a name and a numeric id. It is bound by key name
''' like the other classes.
''' </summary>
Public Class CabecalhoRetornoDeliveryDireto
    Public code As Integer
    Public name As String
    Public prder_id As Integer
End Class
