' Plain data holders with no behavior of their own; other code fills and reads their public fields
' and properties. The types nest: an order item carries a list of subitems, a delivery address
' carries coordinates, a company carries its address, and a product record carries a price block
' and a list of SKUs. Members declared with New start as empty objects or lists rather than
' Nothing, so their members can be read before any assignment.
Imports System.IO


Public Class cls_beneficios_api_nova

    ''' <summary>
    ''' value is Decimal while each sponsorship entry's value is Double, so combining them needs a
    ''' conversion.
    ''' </summary>
    Public Property value As Decimal
    Public Property sponsorshipValues As New List(Of cls_sponsorshipValues_novo)
    Public Property Target As String

    Public Class cls_sponsorshipValues_novo
        Public name As String
        Public value As Double
    End Class

End Class

Public Class cls_localizer
    Public Property id As String
End Class

Public Class cls_EnderecoDeEntrega
    Public formattedAddress As String
    Public country As String
    Public state As String
    Public city As String
    Public neighborhood As String
    Public streetName As String
    Public streetNumber As String
    Public postalCode As String
    Public reference As String
    Public complement As String
    Public coordinates As New cls_CoordenadasEnderecoEntrega

End Class

Public Class cls_CoordenadasEnderecoEntrega
    ''' <summary>
    ''' Latitude and longitude are kept as strings, so any numeric use must parse them; nothing here
    ''' checks their format.
    ''' </summary>
    Public latitude As String
    Public longitude As String
End Class

Public Class cls_ItensPedido
    Public name As String
    ''' <summary>
    ''' quantity is Decimal, so fractional quantities fit; totalPrice, discount and addition are
    ''' stored separately, and nothing in this class derives one from the others.
    ''' </summary>
    Public quantity As Decimal
    Public price As Decimal
    Public subItemsPrice As Decimal
    Public totalPrice As Decimal
    Public discount As Decimal
    Public addition As Decimal
    Public externalCode As String
    Public observations As String
    Public subItems As New List(Of cls_Subitens)
    Public ocorrencia As String
    Public tipoProduto As GwDllMonitorPedido.TipoProdutoEnum
    Public qtdPedacoPizza As Integer
    Public taxaServico As Decimal
End Class

''' <summary>
''' Subitems repeat most item fields but hold no list of their own, so nesting stops one level below
''' an item.
''' </summary>
Public Class cls_Subitens
    Public name As String
    Public quantity As Decimal
    Public price As Decimal
    Public totalPrice As Decimal
    Public discount As Decimal
    Public addition As Decimal
    Public externalCode As String
    Public tipoProduto As GwDllMonitorPedido.TipoProdutoEnum
    Public taxaServico As Decimal
    Public observations As String

End Class

Public Class cls_DadosDoCliente
    ''' <summary>
    ''' The customer id is numeric, while the company and localizer ids are strings.
    ''' </summary>
    Public id As Decimal
    Public name As String
    Public taxPayerIdentificationNumber As String
    Public phone As String
    Public email As String
End Class


Public Class cls_PagamentoPedido
    Public name As String
    Public code As String
    Public value As Decimal
    ''' <summary>
    ''' prepaid is held as a String, not a Boolean.
    ''' </summary>
    Public prepaid As String
    Public externalCode As String
    Public issuer As String
    Public changeFor As Decimal
    Public transaction As String
End Class

Public Class cls_EnderecoEmpresa
    Public formattedAddress As String
    Public country As String
    Public state As String
    Public city As String
    Public neighborhood As String
    Public streetName As String
    Public streetNumber As String
    Public postalCode As String
End Class

Public Class cls_DadosEmpresa

    Public address As New cls_EnderecoEmpresa
    Public id As String
    Public name As String

End Class

Public Class cls_cadastro_produto_geral
    Public Property description As String
    Public Property externalCode As String
    Public Property merchantId As String
    Public Property id As String
    Public Property name As String
    Public Property availability As String
    Public Property order As Long
    Public Property template As String
    Public Property sequence As Long
    Public Property price As New cls_cadastro_produtos_campos
    Public Property skus As New List(Of cls_cadastro_sku)
End Class

Public Class cls_cadastro_item_sku
    Public Property sku As New cls_cadastro_item
End Class

Public Class cls_imagem_produto
    Public Property file As String
End Class

Public Class cls_cadastro_item
    Public Property merchantId As String
    Public Property externalCode As String
    Public Property availability As String
    Public Property name As String
    Public Property description As String
    Public Property order As Long
    Public Property price As New cls_cadastro_produtos_campos
    Public Property maxQuantity As Integer
    Public Property minQuantity As Integer
    Public Property sequence As Integer
End Class

''' <summary>
''' Because it inherits the general product record, a SKU also has its own price and skus list, so
''' SKUs can nest inside SKUs; schedules is the only member it adds.
''' </summary>
Public Class cls_cadastro_sku : Inherits cls_cadastro_produto_geral
    Public Property schedules As New List(Of cls_cadastro_agendamento)
End Class

Public Class cls_cadastro_produtos_campos
    Public Property originalValue As Decimal
    Public Property promotional As Boolean
    Public Property value As Decimal
    Public Property validFrom As Date
End Class

Public Class cls_cadastro_agendamento
    ''' <summary>
    ''' dayOfWeek is free text, and nothing here checks that beginHour comes before endHour.
    ''' </summary>
    Public Property dayOfWeek As String
    Public Property beginHour As Date
    Public Property endHour As Date
End Class
