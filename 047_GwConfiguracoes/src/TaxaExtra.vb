''' <summary>
''' Pairs a code, a value and a percentage flag with a payment form. Setting DescricaoFormaPagamento
''' ignores the given text. It builds a payment-form object from the store's IdLoja and the current
''' CodigoFormaPagamento, then loads it by ID, so the code must be set first. The getter returns
''' that object's Descricao, so it needs a prior set.
''' </summary>
Public Class TaxaExtra

#Region "Atributos"

    Private mCodigo As Int32
    Private mValor As Single

    Private mFormaPagamento As GwCadastro.cls_formas_pagamento


#End Region

#Region "Propriedades"

    Public Property CodigoFormaPagamento As Int32
    Public Property DescricaoFormaPagamento As String
        Get
            Return mFormaPagamento.Descricao
        End Get
        Set(value As String)
            mFormaPagamento = New GwCadastro.cls_formas_pagamento With {.IdLoja = DadosEmpresa.IdLoja, .IdFormaRecebimento = CodigoFormaPagamento}
            mFormaPagamento.CarregaVariaveisFormaRecebimento(GwCadastro.OpcaoConsultaFormaRecebimentoEnum.ID)
        End Set
    End Property

    Public Property Porcentagem As Boolean

#End Region

#Region "Construtores"

    Sub New()

    End Sub

#End Region

End Class
