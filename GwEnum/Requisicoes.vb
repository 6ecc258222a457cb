' Plain classes whose public properties Newtonsoft.Json writes by name, so each property name is
' the field name of a request body, and renaming one changes what the API receives. Most of them
' carry idloja to say which store the call is for. The classes with two constructors keep an empty
' one beside the filled one, so the serializer can build them and set the properties one at a
' time.
Imports Newtonsoft.Json

' The bodies the programs send to the provider's web API (and the ERP's), named as the API takes them.
Namespace Requisicoes

    Public Class SetoresExportacaoCardapio
        Public Property idloja As Integer
        Public Property cardapio As String
    End Class

    ''' <summary>
    ''' mesa and numeroPedido are strings, so leading zeros that a caller gives are sent as they
    ''' are.
    ''' </summary>
    Public Class Mesa
        Public Property idloja As Integer
        Public Property mesa As String
        Public Property numeroPedido As String
    End Class

    ''' <summary>An address to be placed on the map and its distance from the store.</summary>
    Public Class Mapa
        Public Property chaveGoogle As String
        Public Property cep As String
        Public Property endereco As String
        Public Property numero As String
        Public Property bairro As String
        Public Property cidade As String
        Public Property EmpresaEndereco As String
        Public Property EmpresaNumero As String
        Public Property EmpresaBairro As String
        Public Property EmpresaCidade As String
        Public Property EmpresaLatitude As String
        Public Property EmpresaLongitude As String
        Public Property obterDistanciaDaEmpresa As Boolean
        Public Property latitude As String
        Public Property longitude As String
        Public Property distanciaTexto As String
        Public Property distanciaTempoTexto As String
        ''' <summary>
        ''' retorno and msg use the same API status enum that Retorno.Geral carries, so a Mapa can
        ''' hold a result beside the address it was built from.
        ''' </summary>
        Public Property retorno As Enuns.TipoRetornoApi
        Public Property msg As String
    End Class

    Public Class DivisaoComissao
        Public Property numero_pedido As String
        Public Property codigo_atendente As Integer
        Public Property codigo_atendente_origem As Integer
        Public Property nome_atendente As String
        ''' <summary>
        ''' Decimal, not Double, so the commission share keeps its cents exactly when serialized.
        ''' </summary>
        Public Property valor As Decimal
        Public Property isPedidos As Boolean
    End Class

    Public Class BaixaPedidoEpp
        Public Property idloja As Integer
        Public Property numero_pedido As String
        Public Property origem As String
        Public Property senha As Long

        ''' <summary>
        ''' Needed beside the filled constructor. Without a parameterless one, Newtonsoft would try
        ''' to match the JSON fields to the other constructor's parameters.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Takes the order number before the store, which is not the property order, so positional
        ''' callers must follow this signature.
        ''' </summary>
        Public Sub New(numero_pedido As String, idloja As Integer, origem As String, senha As Long)
            Me.numero_pedido = numero_pedido
            Me.idloja = idloja
            Me.origem = origem
            Me.senha = senha
        End Sub
    End Class

    Public Class RequisicaoAppEvraFen
        Public Property idloja As Integer
        Public Property origem As String

        Public Sub New()
        End Sub

        Public Sub New(idloja As Integer, origem As String)
            Me.idloja = idloja
            Me.origem = origem
        End Sub
    End Class

    Public Class Arquivos
        Public Property caminhoArquivo As String
    End Class

    Public Class Produto
        Public Property idloja As Integer
        Public Property codigo As String
        Public Property sem_produto As Boolean
    End Class

    Public Class LinkPedido
        Public Property idloja As Integer
        Public Property data_inicial As String
        Public Property data_final As String
    End Class

    Public Class MobileConfig
        Public Property idloja As Integer
        Public Property bloqueada As Boolean
        Public Property bloqueada_mensagem As String
    End Class

    Public Class DashBoard
        Public Property idloja As Integer
    End Class

    ''' <summary>A product taken out of a sale, as sent to the provider: which product, store, attendant and why.</summary>
    Public Class ExclusaoProduto
        Public Property id_produto As Long
        Public Property idloja As Long
        Public Property codigo_atendente As Long
        Public Property nome_atendente As String
        Public Property motivo As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The parameter names are camel case, but the values go into the snake-case properties,
        ''' and only those decide the JSON keys. For example, idProduto goes out as id_produto.
        ''' </summary>
        Public Sub New(idProduto As Long, idLoja As Long, codigoAtendente As Long, nomeAtendente As String, motivo As String)
            Me.id_produto = idProduto
            Me.idloja = idLoja
            Me.codigo_atendente = codigoAtendente
            Me.nome_atendente = nomeAtendente
            Me.motivo = motivo
        End Sub
    End Class

    ''' <summary>A file sent to the ERP: its name and dates and its content in Base64.</summary>
    Public Class Everest
        Public Property cnpj As String
        Public Property dt_movimento As String
        Public Property dt_arquivo As String
        Public Property nm_arquivo As String
        Public Property arquivo As String
        ''' <summary>
        ''' Stays Nothing until a caller or an answer fills it, so code that reads the errors must
        ''' check it before looping over it.
        ''' </summary>
        Public Property erro As List(Of EverestErro)
    End Class

    Public Class EverestErro
        Public Property cd_erro As String
        Public Property ds_mensagem As String
    End Class

    Public Class ListagemDiversas
        Public Property numeroPedido As String
    End Class

End Namespace
