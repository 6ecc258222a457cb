' Loads products sold for a store, filtered by values set on the object. Callers set IdLoja and
' the filter properties, then call CarregaListagemProdutosVendidos. That method runs Inicializar,
' loads the licence, switches it to IdLoja and queries gw_produto_mov. Of the search options, only
' NUMERO_PEDIDO runs a query.
Imports MireVel.Configuracao
Public Class cls_movimento_produtos

    Private licenca As GwLicenca.Gw.Licenca
    Private utilitarios As CytaRio.Funcoes
    Private _idLoja As Integer
    Private _numeroFechamento As Integer
    Private _numeroPedido As Integer
    Private _codigoCliente As Integer

    ''' <summary>
    ''' Creates the licence and utility objects on first use and keeps them afterwards, so repeated
    ''' calls reuse the same instances. CarregaListagemProdutosVendidos calls it first so these
    ''' fields are not Nothing when used.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Property CodigoCliente As Integer
        Get
            Return _codigoCliente
        End Get
        Set(value As Integer)
            _codigoCliente = value
        End Set
    End Property

    Public Property NumeroPedido As Integer
        Get
            Return _numeroPedido
        End Get
        Set(value As Integer)
            _numeroPedido = value
        End Set
    End Property

    Public Property NumeroFechamento As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(value As Integer)
            _numeroFechamento = value
        End Set
    End Property



    Public Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property


    ''' <summary>
    ''' Every option other than NUMERO_PEDIDO leaves dt as the new empty DataTable, so callers get
    ''' zero rows rather than an error.
    ''' </summary>
    Public Function CarregaListagemProdutosVendidos(ByVal opcao As OpcaoPesquisaProdutosVendidos, Optional sqlMontado As String = "") As DataTable
        Try
            Inicializar()
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            ' The query below filters by the store id the licence reports after this switch, not
            ' by _idLoja directly. A failure in either licence step stops the search with an
            ' error.
            If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                Throw New Exception("Não foi possível alterar os dados da licença!")
            End If
            Dim dt As New DataTable
            Select Case opcao
                Case OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO
                    ' Returns the rows with excluido=0 for the current NumeroPedido and the
                    ' licence's store.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_mov where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "'", CytaRio.TipoConexaoBancoDados.GwCliente, "", "evrafen")
                    Exit Select
                Case OpcaoPesquisaProdutosVendidos.CODIGO_CLIENTE
                    Exit Select
                Case OpcaoPesquisaProdutosVendidos.DATA_BASE
                    Exit Select
                Case OpcaoPesquisaProdutosVendidos.DATA_FISCAL
                    Exit Select
                Case OpcaoPesquisaProdutosVendidos.DATA_VENDA
                    Exit Select
            End Select
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
