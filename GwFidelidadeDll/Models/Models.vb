' Three data-only classes with no behaviour of their own. GwClienteModel carries a customer's
' identity and contact details together with one purchase. cls_Config_Fidelidade carries three
' settings of a store. GwResponseJson repeats the customer's contact fields and adds a message and
' a points total. Every String property starts as empty text, so reading one gives "" rather than
' Nothing unless a caller assigns Nothing.
Namespace Models

    ''' <summary>A customer of the loyalty program and the purchase being scored.</summary>
    Public Class GwClienteModel
        Public Property idLoja As Long
        ''' <summary>
        ''' One string holds either kind of document number; nothing here checks its format, digits
        ''' or length.
        ''' </summary>
        Public Property CpfCnpj As String = ""
        Public Property NomeCliente As String = ""
        Public Property DDD As String = ""
        Public Property Telefone As String = ""
        Public Property Email As String = ""
        Public Property Endereco As String = ""
        Public Property Cep As String = ""
        Public Property Bairro As String = ""
        Public Property Cidade As String = ""
        Public Property Estado As String = ""
        Public Property NumVoucher As String = ""
        ''' <summary>
        ''' Decimal keeps cents exactly and starts at 0 when not set.
        ''' </summary>
        Public Property ValorCompra As Decimal
        ''' <summary>
        ''' Decimal, so fractional points can be held.
        ''' </summary>
        Public Property Pontos As Decimal
        ''' <summary>
        ''' An unset date is Date.MinValue, not Nothing.
        ''' </summary>
        Public Property DataCompra As Date
        Public Property NumeroNotaFiscal As String = ""
        Public Property Observacoes As String = ""
    End Class

    ''' <summary>The loyalty settings of a store (columns of mirevel).</summary>
    Public Class cls_Config_Fidelidade
        Public Property fidelidade_ativo As Boolean
        Public Property fidelidade_gerar_credito_auto As Boolean
        ''' <summary>
        ''' Free text; no allowed values are checked here.
        ''' </summary>
        Public Property fidelidade_baseCalculo As String = ""
    End Class

    ''' <summary>The answer of the last loyalty call: the message, the points and the customer found.</summary>
    Public Class GwResponseJson
        Public Property mensagem As String = ""
        ''' <summary>
        ''' Decimal, like GwClienteModel.Pontos, so a fractional total is kept as is.
        ''' </summary>
        Public Property pontos As Decimal
        Public Property NomeCliente As String = ""
        Public Property CpfCnpj As String = ""
        Public Property DDD As String = ""
        Public Property Telefone As String = ""
        Public Property Email As String = ""
        Public Property Endereco As String = ""
        Public Property Cep As String = ""
        Public Property Bairro As String = ""
        Public Property Cidade As String = ""
        Public Property Estado As String = ""
    End Class

End Namespace
