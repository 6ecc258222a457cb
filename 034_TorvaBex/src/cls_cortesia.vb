''' <summary>
''' Records and cancels courtesies given on sales in gw_cortesia, scoped to the store chosen through
''' IdLoja. Both write methods first load the license and then call AlteraDadosEmpresa(_idLoja), so
''' IdLoja must be set before they run. GravaCortesia works in three steps: it inserts a bare row
''' for the client, reads back the newest id for that client, and then updates that row. The update
''' combines values from LancamentoVenda, AberturaCaixa, the client registry and Valor.
''' ExcluiCortesia soft-deletes every active row whose order number appears in a comma-separated
''' list.
''' </summary>
Public Class cls_cortesia
    Dim cadastro As GwCadastro.Operacoes
    Dim utilitarios As CytaRio.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca

    Private _dadosPagamento As DataTable
    Private _idLoja As Integer
    Private _codigoCliente As Integer
    Private _aberturaCaixa As cls_abertura_caixa
    Private _lancamentoVenda As cls_dados_lancamento
    ''' <summary>
    ''' Saved as valor_cortesia, formatted with two decimals by FormataMoedaMysql.
    ''' </summary>
    Private _valor As Double

    Public Property Valor() As Double
        Get
            Return _valor
        End Get
        Set(value As Double)
            _valor = value
        End Set
    End Property

    Public Property DadosPagamento() As DataTable
        Get
            Return _dadosPagamento
        End Get
        Set(value As DataTable)
            _dadosPagamento = value
        End Set
    End Property

    Public Property LancamentoVenda() As cls_dados_lancamento
        Get
            Return _lancamentoVenda
        End Get
        Set(value As cls_dados_lancamento)
            _lancamentoVenda = value
        End Set
    End Property

    Public Property AberturaCaixa() As cls_abertura_caixa
        Get
            Return _aberturaCaixa
        End Get
        Set(value As cls_abertura_caixa)
            _aberturaCaixa = value
        End Set
    End Property

    Public Property CodigoCliente() As Integer
        Get
            Return _codigoCliente
        End Get
        Set(value As Integer)
            _codigoCliente = value
        End Set
    End Property

    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes for quoted SQL literals; for example O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function EscapaTextoSql(ByVal texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Creates each helper only if it is missing; the public methods call it first.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Uses the cls_abertura_caixa passed in, not the AberturaCaixa property, to record who deleted
    ''' the rows.
    ''' </summary>
    Public Sub ExcluiCortesia(ByVal numeroPedidoAgrupados As String, ByVal abertura As cls_abertura_caixa)
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            ' Must run after ObterDadosLicenca and before Cliente(0).DadosFiscais is read, so that
            ' IdLoja in the queries reflects _idLoja.
            If Not licenca.AlteraDadosEmpresa(_idLoja) Then
                Throw New Exception("Não foi possível alterar os dados da licença!")
            End If

            If numeroPedidoAgrupados = "" Then Throw New Exception("Numero do pedido não informado!")

            Dim sql As String = ""
            ' Items are not trimmed. "12, 15" yields "12" and " 15", and an empty item such as the
            ' one after a trailing comma adds a numero_pedido='' condition.
            Dim dadosSeparado() As String = Split(numeroPedidoAgrupados, ",")
            If dadosSeparado.Length <= 0 Then
                Throw New Exception("Numero do pedido não informado para exclusão da cortesia!")
            End If

            ' For "12,15" the filter becomes excluido=0 and idloja='L' and numero_pedido='12' or
            ' (excluido=0 and idloja='L' and numero_pedido='15'). Because AND binds tighter than
            ' OR, each order is matched on its own.
            For i = 0 To dadosSeparado.Length - 1
                If sql = "" Then
                    sql = "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(dadosSeparado(i)) & "'"
                Else
                    sql = sql & " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(dadosSeparado(i)) & "')"
                End If
            Next

            utilitarios.RealizaConecaoMysqlDataTable("update gw_cortesia set excluido=1,codigo_operador='" & abertura.CodigoOperadorAbertura & "'," &
                                                     "nome_operador='" & EscapaTextoSql(abertura.NomeCompletoOperadorAbertura) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where " & sql, CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires IdLoja, CodigoCliente, LancamentoVenda, AberturaCaixa and Valor to be set. Any
    ''' failure before the insert leaves the table unchanged.
    ''' </summary>
    Public Sub GravaCortesia()
        Try
            Inicializar()
            Dim tabela As New DataTable
            Dim identificacao As String = ""

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If Not licenca.AlteraDadosEmpresa(_idLoja) Then
                Throw New Exception("Não foi possível alterar os dados da licença!")
            End If

            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = _codigoCliente
            If Not cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) Then
                Throw New Exception("Não foi possível obter os dados do cliente: " & _codigoCliente)
            End If

            ' Builds the identification from the first phone only. For example, Ddd 11 and
            ' Telefone 5555-0100 give "11 5555-0100"; a client with no phone gets an empty string.
            If cadastro.Cliente.Telefone.Count > 0 Then
                identificacao = cadastro.Cliente.Telefone(0).Ddd & " " & cadastro.Cliente.Telefone(0).Telefone
            End If

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cortesia (idloja,codigo_cliente) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & cadastro.Cliente.CodigoCliente & "')", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
            ' Takes the highest id for this store and client as the row just inserted.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_cortesia where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & cadastro.Cliente.CodigoCliente & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
            If tabela.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados da cortesia!")
            End If
            ' The register number comes from the license, not from the cash opening. The nome
            ' column stores the full name with the surname appended, while sobrenome stores the
            ' surname again on its own.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cortesia set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',numero_pedido='" & EscapaTextoSql(_lancamentoVenda.NumeroPedido) & "',numero_fechamento='" & _aberturaCaixa.NumeroFechamento & "'," &
                                                     "codigo_operador='" & _aberturaCaixa.CodigoOperadorAbertura & "',nome_operador='" & EscapaTextoSql(_aberturaCaixa.NomeCompletoOperadorAbertura) & "',codigo_gerente='" & LancamentoVenda.CodigoGerente & "',nome_gerente='" & EscapaTextoSql(LancamentoVenda.NomeGerente) & "'," &
                                                     "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.FormataDataMysql(_aberturaCaixa.DataBaseMovimento) & "',mesa='" & EscapaTextoSql(_lancamentoVenda.NumeroMesa) & "',modulo='" & EscapaTextoSql(_aberturaCaixa.ObtemModuloTexto) & "'," &
                                                     "periodo='" & EscapaTextoSql(_aberturaCaixa.ObtemPeriodoRetornoTexto) & "',subtotal='" & utilitarios.FormataMoedaMysql(_lancamentoVenda.SubTotal, 2, True) & "',servico='" & utilitarios.FormataMoedaMysql(_lancamentoVenda.Servico, 2, True) & "',desconto='" & utilitarios.FormataMoedaMysql(_lancamentoVenda.Desconto, 2, True) & "',total='" & utilitarios.FormataMoedaMysql(_lancamentoVenda.TotalComServico, 2, True) & "'," &
                                                     "valor_cortesia='" & utilitarios.FormataMoedaMysql(_valor, 2, True) & "',nome='" & EscapaTextoSql(cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome) & "',sobrenome='" & EscapaTextoSql(cadastro.Cliente.Sobrenome) & "',identificacao='" & EscapaTextoSql(identificacao) & "' where id='" & tabela.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Function CarregaListagemCortesia() As DataTable
        Try
            Inicializar()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
