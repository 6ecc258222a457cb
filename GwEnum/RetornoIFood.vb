' Classes that Newtonsoft.Json fills from the marketplace's JSON answers. They cover order details
' with their nested merchant, customer, items, benefits, totals, payments and fulfilment parts, as
' well as polling events, merchant and store status, OAuth tokens, device codes and error bodies.
' Fields are matched to properties by name, without regard to case when reading, and keys the
' classes lack are dropped. A field missing from the answer leaves its property at the default:
' Nothing for strings, lists and objects, 0 for numbers, False for flags and DateTime.MinValue for
' dates. Callers must therefore check before reading nested parts.
Imports Newtonsoft.Json

' The bodies that the delivery marketplace's order and merchant API returns, as the order monitor reads them.
Namespace RetornoIFood

    ''' <summary>
    ''' The full order. delivery, takeout and indoor are separate nested objects, and any one the
    ''' answer omits stays Nothing, so code must test each before using its mode or dates.
    ''' </summary>
    Public Class RespostaDetalhesPedido
        Public Property id As String
        Public Property displayId As String
        Public Property orderType As String
        Public Property orderTiming As String
        Public Property salesChannel As String
        Public Property category As String
        Public Property createdAt As DateTime
        Public Property preparationStartDateTime As DateTime
        Public Property isTest As Boolean
        Public Property extraInfo As String
        Public Property merchant As RespostaMerchant
        Public Property customer As RespostaCustomer
        ''' <summary>
        ''' Nothing, not an empty list, when the answer has no items key.
        ''' </summary>
        Public Property items As List(Of RespostaItems)
        Public Property benefits As List(Of RespostaBenefits)
        Public Property total As RespostaTotal
        ''' <summary>
        ''' A single object, not a list. The payment methods sit in its methods list, and prepaid
        ''' and pending are amounts for the whole order.
        ''' </summary>
        Public Property payments As RespostaPayments
        Public Property delivery As RespostaDelivery
        Public Property takeout As RespostaTakeout
        Public Property indoor As RespostaIndoor

        Public Class RespostaMerchant
            Public Property id As String
            Public Property name As String
        End Class

        Public Class RespostaCustomer
            Public Property id As String
            Public Property name As String
            Public Property documentNumber As String
            Public Property taxPayerIdentificationNumber As String
            Public Property ordersCountOnMerchant As Integer
            Public Property phone As RespostaPhone
        End Class

        Public Class RespostaPhone
            Public Property number As String
            Public Property localizer As String
            Public Property localizerExpiration As DateTime
        End Class

        Public Class RespostaItems
            Public Property index As Integer
            Public Property id As String
            Public Property uniqueId As String
            Public Property name As String
            Public Property type As String
            Public Property externalCode As String
            Public Property ean As String
            Public Property unit As String
            Public Property quantity As Double
            Public Property unitPrice As Double
            Public Property optionsPrice As Double
            Public Property totalPrice As Double
            Public Property price As Double
            ''' <summary>
            ''' The JSON key is addition. The attribute maps it onto this property, so the attribute
            ''' must stay while the property keeps this spelling, or the value would always read 0.
            ''' </summary>
            <JsonProperty("addition")>
            Public Property addtion As Double
            Public Property observations As String
            Public Property imageUrl As String
            Public Property options As List(Of RespostaItemsOptions)
            Public Property tipoProduto As String
        End Class

        Public Class RespostaItemsOptions
            Public Property index As Integer
            Public Property id As String
            Public Property name As String
            Public Property groupName As String
            Public Property type As String
            Public Property externalCode As String
            Public Property ean As String
            Public Property unit As String
            Public Property quantity As Double
            Public Property unitPrice As Double
            Public Property addition As Double
            Public Property price As Double
            ''' <summary>
            ''' Uses the option type again, so customizations nested at any depth deserialize
            ''' without extra classes.
            ''' </summary>
            Public Property customizations As List(Of RespostaItemsOptions)
        End Class

        Public Class RespostaBenefits
            Public Property value As Double
            Public Property target As String
            Public Property targetId As String
            Public Property sponsorshipValues As List(Of RespostaSponsorshipValue)
        End Class

        Public Class RespostaSponsorshipValue
            Public Property name As String
            Public Property value As Double
        End Class

        Public Class RespostaTotal
            Public Property subTotal As Double
            Public Property deliveryFee As Double
            ''' <summary>
            ''' A plain amount here, while RespostaDetalhesPedido.benefits, with the same JSON name,
            ''' is a list of RespostaBenefits.
            ''' </summary>
            Public Property benefits As Double
            Public Property orderAmount As Double
            Public Property additionalFees As Double
        End Class

        Public Class RespostaPayments
            Public Property prepaid As Double
            Public Property pending As Double
            Public Property methods As List(Of RespostaMethods)

            ''' <summary>
            ''' Declared inside RespostaPayments, so outside code names it
            ''' RespostaPayments.RespostaMethods. card and cash stay Nothing when the answer for
            ''' that method omits them.
            ''' </summary>
            Public Class RespostaMethods
                Public Property value As Double
                Public Property currency As String
                Public Property method As String
                Public Property type As String
                ''' <summary>
                ''' A flag on each method, while RespostaPayments.prepaid is an amount: the same
                ''' JSON name has a different type at each level.
                ''' </summary>
                Public Property prepaid As Boolean
                Public Property card As RespostaCard
                Public Property cash As RespostaCash
            End Class

            Public Class RespostaCard
                Public Property brand As String
            End Class

            Public Class RespostaCash
                Public Property changeFor As Double
            End Class
        End Class

        Public Class RespostaDelivery
            Public Property mode As String
            Public Property deliveredBy As String
            Public Property deliveryDateTime As DateTime
            Public Property estimatedDeliveryDateTime As DateTime
            Public Property observations As String
            Public Property pickupCode As String
            Public Property deliveryAddress As RespostaDeliveryAddress
        End Class

        Public Class RespostaDeliveryAddress
            Public Property streetName As String
            Public Property streetNumber As String
            Public Property formattedAddress As String
            Public Property neighborhood As String
            Public Property complement As String
            Public Property postalCode As String
            Public Property city As String
            Public Property state As String
            Public Property country As String
            Public Property reference As String
            Public Property coordinates As RespostaCoordinates
        End Class

        ''' <summary>
        ''' When the answer has no coordinates object, RespostaDeliveryAddress.coordinates stays
        ''' Nothing rather than 0,0.
        ''' </summary>
        Public Class RespostaCoordinates
            Public Property latitude As Double
            Public Property longitude As Double
        End Class

        Public Class RespostaTakeout
            Public Property mode As String
            Public Property takeoutDateTime As DateTime
        End Class

        Public Class RespostaIndoor
            Public Property mode As String
            Public Property table As String
            Public Property deliveryDateTime As DateTime
        End Class
    End Class

    Public Class RespostaPolling
        Public Property id As String
        Public Property code As String
        Public Property fullCode As String
        Public Property orderId As String
        Public Property merchantId As String
        Public Property createdAt As DateTime
        ''' <summary>
        ''' With Object values, Newtonsoft stores nested objects and arrays as JToken instances and
        ''' plain values as String, Long, Double or Boolean, so readers must cast by what they find.
        ''' </summary>
        Public Property metadata As Dictionary(Of String, Object)
    End Class

    Public Class RespostaMerchants
        Public Property id As String
        Public Property name As String
        Public Property corporateName As String
        Public Property userCode As String
        ''' <summary>
        ''' Spelled with a capital R in the middle. Reading still matches authorizationCode because
        ''' matching ignores case, but serializing this class writes the key as it is spelled here.
        ''' </summary>
        Public Property authoRizationCode As String
        Public Property codeVerifier As String
        Public Property token As String
        Public Property refreshToken As String
    End Class

    Public Class RespostaDetalhesMerchant
        Public Property id As String
        Public Property name As String
        Public Property corporateName As String
    End Class

    Public Class RespostaOauthToken
        Public Property accessToken As String
        Public Property refreshToken As String
        Public Property type As String
        ''' <summary>
        ''' The JSON key is expiresIn. The attribute maps it onto the property spelled expiriesIn,
        ''' and writing also uses expiresIn.
        ''' </summary>
        <JsonProperty("expiresIn")>
        Public Property expiriesIn As Integer
    End Class

    Public Class RespostaUserCode
        Public Property userCode As String
        Public Property authorizationCodeVerifier As String
        Public Property verificationUrl As String
        Public Property verificationUrlComplete As String
        Public Property expiresIn As Integer
        ''' <summary>
        ''' The brackets only escape the Visual Basic keyword, so the JSON key is error. It reuses
        ''' RespostaErro.ErroDetalhe, so both error shapes expose code and message the same way.
        ''' </summary>
        Public Property [error] As RespostaErro.ErroDetalhe
    End Class

    Public Class RespostaInterruption
        Public Property id As String
        Public Property description As String
        Public Property start As DateTime
        ''' <summary>
        ''' The brackets escape the keyword End, so the field name is end.
        ''' </summary>
        Public Property [end] As DateTime
    End Class

    Public Class RespostaMerchantStatus
        Public Property operation As String
        Public Property salesChannel As String
        Public Property available As Boolean
        Public Property state As String
        ''' <summary>
        ''' Each validation has its own state and a message with title, subtitle and description,
        ''' beside the state and available flag of the store as a whole.
        ''' </summary>
        Public Property validations As List(Of RespostaValidacao)

        Public Class RespostaValidacao
            Public Property id As String
            Public Property code As String
            Public Property state As String
            Public Property message As RespostaMensagem
        End Class

        Public Class RespostaMensagem
            Public Property title As String
            Public Property subtitle As String
            Public Property description As String
        End Class
    End Class

    Public Class RespostaStatus
        ''' <summary>
        ''' The capital S does not matter for reading, since Newtonsoft matches names without regard
        ''' to case.
        ''' </summary>
        Public Property State As String
    End Class

    ''' <summary>A store's status as the monitor lists it.</summary>
    Public Class StatusFormatado
        Public Property nomePlayer As String
        Public Property tipoPlayer As String
        Public Property nomeLoja As String
        ''' <summary>
        ''' An enum of the suite's own, not a string from the API. When it is read from JSON,
        ''' Newtonsoft accepts either the enum's name or its number.
        ''' </summary>
        Public Property status As Enuns.StatusLojaMonitor
        Public Property motivoPausa As String
    End Class

    Public Class RespostaErro
        Public Property [error] As ErroDetalhe

        Public Class ErroDetalhe
            Public Property code As String
            Public Property message As String
        End Class
    End Class

    ''' <summary>
    ''' Reads only the metadata of any answer. Every other key is ignored under Newtonsoft's default
    ''' handling of missing members.
    ''' </summary>
    Public Class GenericMetaData
        Public Property metadata As Dictionary(Of String, Object)
    End Class

End Namespace
