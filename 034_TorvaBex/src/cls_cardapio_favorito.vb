''' <summary>
''' Keeps lists of favourite products grouped under titles for a store, and records which title is
''' active on each cash register. Callers set the properties first and then call a public method.
''' Each method creates its helpers through Inicializar, loads the license, and limits every query
''' to licenca.Cliente(0).DadosFiscais.IdLoja. GravaFavorito finds or creates a gw_venda_favorito
''' row and fills it in. AtivaCardapio replaces the active-title row in gw_venda_favorito_ativo.
''' ObterNomeTituloFavorito and CarregaListagemFavorito read that data back. Deletes only set
''' excluido=1, and every read keeps rows where excluido=0.
''' </summary>
Public Class cls_cardapio_favorito
    Dim cadastro As GwCadastro.Operacoes
    Dim utilitarios As CytaRio.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca

    Private _numeroCaixa As Integer
    Private _titulo As String
    ''' <summary>
    ''' The product code is a Double and is checked only for being greater than zero, so 0 or a
    ''' negative value counts as missing.
    ''' </summary>
    Private _codigoProduto As Double
    Private _codigoOperador As Integer
    Private _nomeOperador As String
    ''' <summary>
    ''' Stored in the sequencia column by GravaFavorito; the ATIVO, GERAL and TITULO_SELECIONADO
    ''' listings sort by it in ascending order.
    ''' </summary>
    Private _sequencia As Integer

    Public Property Sequencia() As Integer
        Get
            Return _sequencia
        End Get
        Set(value As Integer)
            _sequencia = value
        End Set
    End Property

    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property

    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(value As Double)
            _codigoProduto = value
        End Set
    End Property

    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(value As String)
            _titulo = value
        End Set
    End Property

    Public Property NumeroCaixa() As Integer
        Get
            Return _numeroCaixa
        End Get
        Set(value As Integer)
            _numeroCaixa = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each backslash and each single quote so the text can sit inside a quoted SQL
    ''' literal; for example a\b'c becomes a\\b''c. Every string value passes through this, while
    ''' numeric values are joined into the SQL as they are.
    ''' </summary>
    Private Function EscapaTextoSql(ByVal texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Creates each helper only while it is still Nothing, so later calls reuse the same instances.
    ''' Every public method calls this first, so callers never have to.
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

    Public Sub AtivaCardapio()
        Try
            Inicializar()

            ' The license data must load before any query, because
            ' licenca.Cliente(0).DadosFiscais.IdLoja supplies the store filter.
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If _numeroCaixa <= 0 Then
                Throw New Exception("Numero do caixa inválido")
            End If


            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If

            If _nomeOperador = "" Then
                Throw New Exception("Nome no operador não informado!")
            End If

            ' The title is saved with the same accent and length treatment applied in
            ' GravaFavorito. Listings compare titles exactly.
            If Trim(_titulo) = "" Then
                Throw New Exception("Título inválido!")
            End If
            _titulo = utilitarios.TrataTextoSemAcentuacaoComLimitador(_titulo, 99)

            ' Retires every row for this store and register, including rows already marked
            ' deleted, before the new title is inserted. If the insert ran first, this update
            ' would also retire the new row.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_venda_favorito_ativo set excluido=1,codigo_operador='" & _codigoOperador & "',nome_operador='" & EscapaTextoSql(_nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & _numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_venda_favorito_ativo (idloja,codigo_operador,nome_operador,datahora,titulo,numero_caixa) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & _codigoOperador & "','" & EscapaTextoSql(_nomeOperador) & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & EscapaTextoSql(_titulo) & "','" & _numeroCaixa & "')", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")

        Catch ex As Exception
            ' Callers get only the message text, wrapped in a plain Exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the active row that matches the product and the title. The title is neither
    ''' checked nor normalized here, so it must already be in its stored form, such as a value read
    ''' from a listing. Otherwise no row matches and nothing changes, with no error. The register
    ''' number is not required.
    ''' </summary>
    Public Sub ExcluiItemFavorito()
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If

            If _nomeOperador = "" Then
                Throw New Exception("Nome no operador não informado!")
            End If

            ' Although the message speaks of a record id, the value checked is the product code.
            If _codigoProduto <= 0 Then
                Throw New Exception("Necessário informar o id do registro!")
            End If

            ' Records who deleted the row and when, in the same columns GravaFavorito uses for the
            ' last writer.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_venda_favorito set excluido=1,codigo_operador='" & CodigoOperador & "',nome_operador='" & EscapaTextoSql(_nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & _codigoProduto & "' and titulo='" & EscapaTextoSql(_titulo) & "'", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Upsert keyed by store, product and normalized title. Calling it again for the same product
    ''' and title updates the existing active row instead of adding another.
    ''' </summary>
    Public Sub GravaFavorito()
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If _numeroCaixa <= 0 Then
                Throw New Exception("Numero do caixa inválido")
            End If

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If

            If _nomeOperador = "" Then
                Throw New Exception("Nome no operador não informado!")
            End If

            If Trim(_titulo) = "" Then
                Throw New Exception("Título inválido!")
            End If

            Dim tabela As New DataTable
            Dim indexFavorito As Integer = 0

            _titulo = utilitarios.TrataTextoSemAcentuacaoComLimitador(_titulo, 99)
            ' Loads the product from the registry before any write. A missing product stops the
            ' method, and DescricaoProduto is later stored as nome_produto.
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = _codigoProduto
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, True, True, False, False, "", False) Then
                Throw New Exception("Produto não encontrado no cadastro!")
            End If

            ' An existing active row is reused. When there is none, a bare row holding only the
            ' key columns is inserted and selected again to get its id.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_venda_favorito where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & _codigoProduto & "' and titulo='" & EscapaTextoSql(_titulo) & "'", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
            If tabela.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_venda_favorito (idloja,codigo_produto,titulo) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & _codigoProduto & "','" & EscapaTextoSql(_titulo) & "')", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
                tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_venda_favorito where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & _codigoProduto & "' and titulo='" & EscapaTextoSql(_titulo) & "'", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
                ' An empty result on the second read means the insert did not produce a row
                ' matching the key, so the id needed below is missing.
                If tabela.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar o item no favorito!")
                End If
            End If

            ' Only the first matching row is updated. It receives the register, operator,
            ' timestamp, a snapshot of the product name and the sequence.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_venda_favorito set numero_caixa='" & _numeroCaixa & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & EscapaTextoSql(_nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',nome_produto='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.DescricaoProduto) & "',sequencia='" & _sequencia & "' where id='" & tabela.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the title of the first active row for this register, or an empty string when the
    ''' register has no active title.
    ''' </summary>
    Public Function ObterNomeTituloFavorito() As String
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If _numeroCaixa <= 0 Then Throw New Exception("Numero do caixa não foi informado!")

            Dim tabela As New DataTable
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_venda_favorito_ativo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & _numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
            If tabela.Rows.Count > 0 Then
                ' The row value is an Object, converted to String on return.
                Return tabela.Rows(0)("titulo")
            End If

            Return ""

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each option builds a different filter. An option not listed falls through and returns an
    ''' empty DataTable.
    ''' </summary>
    Public Function CarregaListagemFavorito(ByVal opcao As OpcaoFavoritoEnum) As DataTable
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If


            Dim tabela As New DataTable
            Select Case opcao
                Case OpcaoFavoritoEnum.AGRUPADO_PELO_TITULO_ATIVO_NUMERO_CAIXA
                    ' The active title is looked up again through ObterNomeTituloFavorito, which
                    ' repeats the license load and query. If no title is active, the filter
                    ' becomes titulo='' and usually matches nothing. Grouping by titulo returns at
                    ' most one row.
                    If _numeroCaixa <= 0 Then Throw New Exception("Numero do caixa não foi informado!")
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_venda_favorito where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaTextoSql(ObterNomeTituloFavorito()) & "' group by titulo", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
                Case OpcaoFavoritoEnum.AGRUPADO_PELO_TITULO
                    ' Returns one row per distinct title in alphabetical order, which gives the
                    ' list of available favourite lists.
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_venda_favorito where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'  group by titulo order by titulo asc", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
                Case OpcaoFavoritoEnum.ATIVO
                    ' Needs a register number too: ObterNomeTituloFavorito throws when NumeroCaixa
                    ' is zero or less.
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_venda_favorito where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaTextoSql(ObterNomeTituloFavorito()) & "' order by sequencia asc", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
                Case OpcaoFavoritoEnum.GERAL
                    ' Every active favourite item in the store, whatever its title.
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_venda_favorito where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by sequencia asc", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
                Case OpcaoFavoritoEnum.TITULO_SELECIONADO
                    ' Only an empty string is rejected; blank text and titles without
                    ' normalization are used exactly as given.
                    If _titulo = "" Then Throw New Exception("Título não foi informado!")
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_venda_favorito where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaTextoSql(_titulo) & "' order by sequencia asc", CytaRio.TipoConexaoBancoDados.MYSQL_DIRETO, "", "evrafen")
            End Select
            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
