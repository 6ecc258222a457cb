Imports System


Namespace Rappi.Auth




    ''' <summary>
    ''' Property names double as the JSON keys of a client-credentials token request, so renaming
    ''' one changes the key sent unless a name mapping is added.
    ''' </summary>
    Public Class TokenRequest
        Public Property client_id As String
        Public Property client_secret As String
        Public Property audience As String
        Public Property grant_type As String
    End Class


    Public Class TokenResp
        Public Property access_token As String
        Public Property scope As String
        ''' <summary>
        ''' In an OAuth 2.0 token response this is the token lifetime in seconds; 3600 means the
        ''' token lapses one hour after it was issued.
        ''' </summary>
        Public Property expires_in As Int32
        Public Property token_type As String
    End Class

End Namespace

Namespace Rappi


    Public Class Customer

        Public Property first_name As String
        'Nome (ex: "João")
        Public Property last_name As String
        'Sobrenome(ex: "da Silva")
        Public Property phone_number As String
        'Número telefônico(ex: "+5511999999999")
        Public Property document_number As String
        'Número de documento do cliente(ex: "9999999999999")
        Public Property user_type As String

    End Class

    Public Class DeliveryDiscount
        Public Property total_percentage_discount As Int32

        Public Property total_value_discount As Int32

    End Class

    Public Class Discounts
        Public Property value As Int32
        Public Property description As String
        Public Property title As String
        Public Property product_id As Int32
        Public Property sku As String
        Public Property type As String
        Public Property raw_value As Int32
        Public Property value_type As String
        Public Property max_value As Int32
        Public Property includes_toppings As Boolean
        Public Property percentage_by_rappi As Int32
        Public Property percentage_by_partners As Int32
        Public Property amount_by_rappi As Int32
        Public Property amount_by_partner As Int32
        Public Property discount_product_units As Int32
        Public Property discount_product_unit_value As Int32

    End Class


    ''' <summary>
    ''' These members are public fields, not properties like the other models, so a serializer that
    ''' reads only properties will skip them.
    ''' </summary>
    Public Class EventOrder
        ''' <summary>
        ''' The brackets are needed because Event is a Visual Basic keyword; the member name, and so
        ''' the JSON key, stays event.
        ''' </summary>
        Public [event] As String
        Public event_time As Date
        ''' <summary>
        ''' Values are typed Object, so each entry must be checked and cast before use, and which
        ''' keys appear is not fixed here.
        ''' </summary>
        Public additional_information As Dictionary(Of String, Object)

    End Class


    Public Class cls_item_comment
    End Class


    Public Class Order
        Public Property order_detail As OrderDetail
        Public Property customer As Customer
        Public Property store As Store

    End Class


    ''' <summary>
    ''' No list or nested object is created in this class, so each one stays Nothing when the JSON
    ''' leaves it out, and readers must test for that.
    ''' </summary>
    Public Class OrderDetail

        Public Property order_id As String
        ' Identificador da ordem (gerado pelo Rappi Orders).
        Public Property cooking_time As Int32
        ' Tempo de preparo (em minutos). @deprecated Será removido em nova versão da API.
        Public Property min_cooking_time As Int32
        ' Tempo mínimo de preparo (em minutos).
        Public Property max_cooking_time As Int32
        ' Tempo máximo de preparo (em minutos).
        Public Property created_at As Date
        ' Data da criação da ordem (timestamp em UTC).
        Public Property delivery_method As DeliveryMethod
        ' Método de entrega (delivery ou pickup).
        Public Property payment_method As PaymentMethod
        ' Método de pagamento.
        Public Property delivery_information As DeliveryInformation
        ' Informação de entrega.
        Public Property billing_information As BillingInformation
        ' Informação de cobrança.
        Public Property totals As Total
        ' Totais da compra.
        Public Property items As List(Of OrderItem)
        ' Itens do pedido.
        Public Property delivery_discount As DeliveryDiscount
        ' Desconto de delivery
        Public Property store As Store
        ' Informação da loja.
        Public Property discounts As List(Of Discounts)
    End Class

    Public Class OrderItem
        Inherits Item
        ''' <summary>
        ''' Subitems are plain Item, not OrderItem, so nesting stops at one level and a subitem
        ''' cannot carry subitems of its own.
        ''' </summary>
        Public Property subitems As List(Of Item)
    End Class


    Public Class Store
        Public Property internal_id As String

        Public Property external_id As String

        Public Property name As String

    End Class


    Public Class BillingInformation
        Public Property address As String
        ' Endereço de cobrança.
        Public Property billing_type As String
        ' Indica o meio em que será emitida a nota fiscal ("partner" para emissão pela loja / "rappi" para emissão pela rappi).
        Public Property document_type As String
        ' Tipo de documento do cliente.
        Public Property document_number As String
        ' Número de documento do cliente.
        Public Property email As String
        ' E-mail do cliente.
        Public Property name As String
        ' Nome do cliente.
        Public Property phone As String
        ' Número de telefone do cliente.
    End Class

    Public Class Charge
        Public Property shipping As Double
        ' Taxa de entrega.
        Public Property service_fee As Double
        ' Taxa de serviço.
    End Class


    Public Class DeliveryInformation
        Public Property city As String
        ' Cidade do endereço.
        Public Property complete_address As String
        ' Endereço completo.
        Public Property street_number As String
        ' Número do logradouro.
        Public Property neighborhood As String
        ' Bairro.
        Public Property complement As String
        ' Complemento do endereço.
        Public Property postal_code As String
        ' Código postal.
        Public Property street_name As String
        ' Nome do logradouro.
    End Class


    Public Class OtherTotals
        Public Property tip As Double

        Public Property total_rappi_pay As Double

        Public Property total_rappi_credits As Double
    End Class


End Namespace
