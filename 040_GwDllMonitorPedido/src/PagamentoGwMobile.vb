''' <summary>
''' Holds one payment record as plain settable properties with no logic, so each field keeps its
''' type default (0, Nothing or DateTime.MinValue) until a caller assigns it, and valor, desconto,
''' acrescimo and troco are stored independently with nothing deriving or checking one from another.
''' </summary>
Public Class PagamentoGwMobile
    Public Property id As Integer
    Public Property idloja As Integer
    Public Property valor As Decimal
    Public Property datahora As DateTime
    Public Property descricao As String
    Public Property tipo As String
    Public Property numero_pedido As Integer
    Public Property codigo_forma As Integer
    Public Property codigo_cliente As Integer
    Public Property telefone As String
    Public Property nome_cliente As String
    Public Property desconto As Decimal
    Public Property acrescimo As Decimal
    Public Property cpf As String
    Public Property integracao_idloja As Integer
    Public Property integracao_fantasia As String
    Public Property integracao_razao As String
    Public Property integracao_guid As String
    Public Property integracao_codigo_pagamento As String
    Public Property troco As Decimal
End Class
