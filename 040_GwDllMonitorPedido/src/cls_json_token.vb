''' <summary>
''' Plain data holders for an access-token response, a polling event and one order with its parts.
''' cls_json_token keeps the token fields behind pass-through properties, next to a local id, user
''' name and date. cls_evento_polling keeps each event's code both as raw text and as an enum.
''' cls_produto_ifood gathers the merchant, payment, benefit, delivery, customer, item and address
''' parts of an order and keeps the original JSON text alongside them.
''' </summary>
Public Class cls_json_token

    Public Property Id As Long

    Public Property UserName As String
    ''' <summary>
    ''' Nothing in this class combines DataToken with Expires_in, so any expiry check has to compute
    ''' it from both values itself.
    ''' </summary>
    Public Property DataToken As Date

    Private _scope As String
    Private _expires_in As Integer
    Private _token_type As String
    Private _access_token As String

    ''' <summary>
    ''' These explicit properties only read and write their backing fields, with no validation or
    ''' conversion, so they behave exactly like auto-properties.
    ''' </summary>
    Public Property Scope As String
        Get
            Return _scope
        End Get
        Set(value As String)
            _scope = value
        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as set; zero or negative values are not rejected here.
    ''' </summary>
    Public Property Expires_in As Integer
        Get
            Return _expires_in
        End Get
        Set(value As Integer)
            _expires_in = value
        End Set
    End Property

    Public Property Token_type As String
        Get
            Return _token_type
        End Get
        Set(value As String)
            _token_type = value
        End Set
    End Property

    Public Property Access_token As String
        Get
            Return _access_token
        End Get
        Set(value As String)
            _access_token = value
        End Set
    End Property

End Class
Public Class cls_evento_polling

    Private _code As String
    Private _correlationId As String
    Private _createdAt As String
    Private _id As String

    ''' <summary>
    ''' CodeEnum is independent of Code: setting Code does not update CodeEnum, so code that reads
    ''' both must fill both.
    ''' </summary>
    Public Property CodeEnum As StatusPollingEnum

    Public Property Id As String
        Get
            Return _id
        End Get
        Set(value As String)
            _id = value
        End Set
    End Property
    ''' <summary>
    ''' CreatedAt stays raw text and is never parsed here, so ordering by it is a string comparison
    ''' unless the caller converts it.
    ''' </summary>
    Public Property CreatedAt As String
        Get
            Return _createdAt
        End Get
        Set(value As String)
            _createdAt = value
        End Set
    End Property
    Public Property CorrelationId As String
        Get
            Return _correlationId
        End Get
        Set(value As String)
            _correlationId = value
        End Set
    End Property
    Public Property Code As String
        Get
            Return _code
        End Get
        Set(value As String)
            _code = value
        End Set
    End Property

End Class
Public Class cls_produto_ifood
    ''' <summary>
    ''' The nested objects and lists are created with each instance, so they start empty and
    ''' non-null, while the string fields start as Nothing.
    ''' </summary>
    Public merchant As New cls_DadosEmpresa
    Public payments As New List(Of cls_PagamentoPedido)
    Public benefits As New List(Of cls_beneficios)
    Public deliveryMethod As New cls_deliveryMethod
    Public customer As New cls_DadosDoCliente
    Public items As New List(Of cls_ItensPedido)
    Public id As String
    Public reference As String
    Public shortReference As String
    Public createdAt As String
    Public type As String
    Public subTotal As Decimal
    Public totalPrice As Decimal
    Public deliveryFee As Decimal
    Public deliveryDateTime As String
    Public empresaIntegracao As String
    Public scheduled As Boolean
    Public preparationStartDateTime As String
    Public preparationTimeInSeconds As Int32
    Public isTest As String
    Public deliveryAddress As New cls_EnderecoDeEntrega
    Public localizer As New cls_localizer
    ''' <summary>
    ''' Holds the enum's zero value until assigned.
    ''' </summary>
    Public statusPedido As StatusPollingEnum
    Public ocorrencia As String
    ''' <summary>
    ''' jsonOriginal keeps the unparsed source text beside the parsed fields, and nothing here keeps
    ''' the two in step.
    ''' </summary>
    Public jsonOriginal As String

    ''' <summary>
    ''' These amounts are Double while the totals above are Decimal, so arithmetic mixing them
    ''' yields Double.
    ''' </summary>
    Public addtionalFees As Double
    Public pickupCode As String
    Public appId As Integer
    Public DescontoParcial As Double
    Public DescontoTotal As Double
    Public NomeLoja As String

End Class


Public Class cls_deliveryMethod

    Public Property id As String
    Public Property value As Decimal
    Public Property minTime As Int64
    Public Property maxTime As Int64
    Public Property mode As String
    Public Property deliveredBy As String
    ''' <summary>
    ''' table is the only member here with an initializer, so it starts as an empty string rather
    ''' than Nothing.
    ''' </summary>
    Public Property table As String = ""

End Class
Public Class cls_beneficios

    Public Property value As Decimal
    ''' <summary>
    ''' sponsorshipValues is created with each instance, so reading IFOOD or MERCHANT does not hit a
    ''' null reference unless it has been replaced with Nothing.
    ''' </summary>
    Public Property sponsorshipValues As New cls_sponsorshipValues
    Public Property Target As String

End Class
''' <summary>
''' Splits a benefit into two parts; nothing here checks that the parts add up to the benefit's
''' value.
''' </summary>
Public Class cls_sponsorshipValues
    Public Property IFOOD As Decimal
    Public Property MERCHANT As Decimal

End Class
