' Two classes hold the counter-sale and cash-closing settings, each mapped onto one mirevel row
' chosen by its id. CarregaConfiguracao copies columns from that row into private fields, the
' properties read and change them, and GravaConfiguracao writes them back with the current
' operator and date/time. The closing class also keeps SMS recipients in gw_sms_config: saving its
' settings can call GravaSms, ExcluiSms marks a recipient as deleted, and CarregaSmsListagem lists
' the active ones for the current store. SQL is built by string concatenation, so text values pass
' through EscapaSql first. Any failure is rethrown as a plain Exception that carries only the
' message.
Imports CytaRio

''' <summary>
''' Counter-sale settings. Every property is a plain field accessor, so nothing is checked or
''' persisted until GravaConfiguracao is called with the target row id.
''' </summary>
Public Class cls_controle_vendas_balcao
    Private _imprimirProdutosBalcao As Boolean
    Private _imprimirSenhaBalcao As Boolean
    Private _solicitarNumeroPessoas As Boolean
    Private _pedirSenhaCancelamento As Boolean
    Private _identificarClienteVenda As Boolean
    Private _imprimirTicket1a1 As Boolean
    ''' <summary>
    ''' Free text that is saved through EscapaSql; a Nothing value is written as an empty string.
    ''' </summary>
    Private _palavraChave As String
    Private _ticketCodigoBarras As Boolean
    Private _msgTextoSms As String
    ''' <summary>
    ''' Saved as text in opcao_identificacao_balcao, separate from the IdentificarClienteVenda flag,
    ''' which goes to balcao_identificacao.
    ''' </summary>
    Private _balcaoIdentificacaoOpcao As String
    Private _habilitarServicoBalcao As Boolean
    ''' <summary>
    ''' Saved through UtilitariosGlobal.FormataMoedaMysql rather than by plain concatenation, so the
    ''' database gets that helper's number format and not the current culture's.
    ''' </summary>
    Private _percentualServicoBalcao As Double

    Public Property PercentualServicoBalcao As Double
        Get
            Return _percentualServicoBalcao
        End Get
        Set(ByVal value As Double)
            _percentualServicoBalcao = value
        End Set
    End Property

    Public Property HabilitarServicoBalcao As Boolean
        Get
            Return _habilitarServicoBalcao
        End Get
        Set(ByVal value As Boolean)
            _habilitarServicoBalcao = value
        End Set
    End Property

    Public Property BalcaoIdentificacaoOpcao As String
        Get
            Return _balcaoIdentificacaoOpcao
        End Get
        Set(ByVal value As String)
            _balcaoIdentificacaoOpcao = value
        End Set
    End Property

    Public Property MsgTextoSms As String
        Get
            Return _msgTextoSms
        End Get
        Set(ByVal value As String)
            _msgTextoSms = value
        End Set
    End Property

    Public Property TicketCodigoBarras As Boolean
        Get
            Return _ticketCodigoBarras
        End Get
        Set(ByVal value As Boolean)
            _ticketCodigoBarras = value
        End Set
    End Property

    Public Property PalavraChave As String
        Get
            Return _palavraChave
        End Get
        Set(ByVal value As String)
            _palavraChave = value
        End Set
    End Property

    Public Property ImprimirTicket1a1 As Boolean
        Get
            Return _imprimirTicket1a1
        End Get
        Set(ByVal value As Boolean)
            _imprimirTicket1a1 = value
        End Set
    End Property

    Public Property IdentificarClienteVenda As Boolean
        Get
            Return _identificarClienteVenda
        End Get
        Set(ByVal value As Boolean)
            _identificarClienteVenda = value
        End Set
    End Property

    Public Property PedirSenhaCancelamento As Boolean
        Get
            Return _pedirSenhaCancelamento
        End Get
        Set(ByVal value As Boolean)
            _pedirSenhaCancelamento = value
        End Set
    End Property

    Public Property SolicitarNumeroPessoas As Boolean
        Get
            Return _solicitarNumeroPessoas
        End Get
        Set(ByVal value As Boolean)
            _solicitarNumeroPessoas = value
        End Set
    End Property

    Public Property ImprimirSenhaBalcao As Boolean
        Get
            Return _imprimirSenhaBalcao
        End Get
        Set(ByVal value As Boolean)
            _imprimirSenhaBalcao = value
        End Set
    End Property

    Public Property ImprimirProdutosBalcao As Boolean
        Get
            Return _imprimirProdutosBalcao
        End Get
        Set(ByVal value As Boolean)
            _imprimirProdutosBalcao = value
        End Set
    End Property

    ''' <summary>
    ''' Writes every counter-sales field into the mirevel row with this id, and stamps it
    ''' with the current operator and date/time. Each Boolean is written as the quoted text '1' or
    ''' '0'. For example, ImprimirTicket1a1 = True writes ticket_unitario='1'. Text fields pass
    ''' through EscapaSql first, because they are placed inside single-quoted SQL literals.
    ''' </summary>
    Public Sub GravaConfiguracao(idConfiguracao As Integer)
        Try
            ' IIf returns an Object, 1 or 0, which is concatenated as text inside quotes. The id
            ' goes into the WHERE clause quoted as a string. Usuario.Codigo is concatenated
            ' without escaping.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set imprimir_produtos_balcao='" & IIf(_imprimirProdutosBalcao = True, 1, 0) & "',senha_balcao='" & IIf(_imprimirSenhaBalcao = True, 1, 0) & "'," &
                                                           "pessoas_balcao='" & IIf(_solicitarNumeroPessoas = True, 1, 0) & "',pedir_senhabalcao='" & IIf(_pedirSenhaCancelamento = True, 1, 0) & "',balcao_identificacao='" & IIf(_identificarClienteVenda = True, 1, 0) & "'," &
                                                           "ticket_unitario='" & IIf(_imprimirTicket1a1 = True, 1, 0) & "',palavra_chave='" & EscapaSql(_palavraChave) & "',ticket_barra='" & IIf(_ticketCodigoBarras = True, 1, 0) & "'," &
                                                           "codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "',balcao_msg_padrao_sms='" & EscapaSql(_msgTextoSms) & "'," &
                                                           "opcao_identificacao_balcao='" & EscapaSql(_balcaoIdentificacaoOpcao) & "',habilitar_servico_balcao='" & IIf(_habilitarServicoBalcao = True, 1, 0) & "',percentual_servico_balcao='" & UtilitariosGlobal.FormataMoedaMysql(_percentualServicoBalcao) & "' where id='" & idConfiguracao & "'")
        Catch ex As Exception
            ' Wrapping the error in a new Exception keeps the message but drops the original
            ' exception type and stack trace. Callers can only catch Exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when no mirevel row has this id. In that case every field keeps its previous
    ''' value.
    ''' </summary>
    Public Function CarregaConfiguracao(idConfiguracao As Integer) As Boolean
        Try
            Dim c_dados As New DataTable
            ' Selects every column but copies only some of them. The id is concatenated into the
            ' query.
            c_dados = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from mirevel where id='" & idConfiguracao & "'")
            If c_dados.Rows.Count > 0 Then
                ' Each column value is converted to the field's type when assigned. A DBNull or a
                ' value that cannot be converted throws, and the Catch block rethrows it.
                _imprimirProdutosBalcao = c_dados.Rows(0)("imprimir_produtos_balcao")
                _imprimirSenhaBalcao = c_dados.Rows(0)("senha_balcao")
                _solicitarNumeroPessoas = c_dados.Rows(0)("pessoas_balcao")
                _pedirSenhaCancelamento = c_dados.Rows(0)("pedir_senhabalcao")
                _identificarClienteVenda = c_dados.Rows(0)("balcao_identificacao")
                _imprimirTicket1a1 = c_dados.Rows(0)("ticket_unitario")
                ' A NULL palavra_chave cannot be assigned to the String field and ends in the
                ' Catch, unlike saving, where Nothing becomes an empty string.
                _palavraChave = c_dados.Rows(0)("palavra_chave")
                _ticketCodigoBarras = c_dados.Rows(0)("ticket_barra")
                _msgTextoSms = c_dados.Rows(0)("balcao_msg_padrao_sms")
                _habilitarServicoBalcao = c_dados.Rows(0)("habilitar_servico_balcao")
                ' Only the first matching row is read. This relies on id identifying at most one
                ' row.
                _percentualServicoBalcao = c_dados.Rows(0)("percentual_servico_balcao")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Shared Function EscapaSql(valor As String) As String
        ' The If operator turns Nothing into an empty string before escaping.
        ' MySqlHelper.EscapeString then puts a backslash before quote and backslash characters, so
        ' "d'agua" becomes "d\'agua" and cannot end the quoted literal early.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(valor, ""))
    End Function
End Class

''' <summary>
''' Cash-closing report options kept in mirevel. Ddd, Celular, NomeCompleto, Fechamento and
''' PreviaMovimento describe one SMS recipient, and those are stored in gw_sms_config instead.
''' </summary>
Public Class cls_controle_vendas_fechamento_caixa
    Private _impProdutosVendidos As Boolean
    Private _impProdutosCancelados As Boolean
    Private _impProdutosTransferidos As Boolean
    Private _impCuponsRecebidos As Boolean
    Private _impCuponsCancelados As Boolean
    Private _impAlteracaoQuantidade As Boolean
    Private _naoImprimirFitaFechamento As Boolean
    ''' <summary>
    ''' Ddd, Celular, NomeCompleto, Fechamento and PreviaMovimento are not read by
    ''' CarregaConfiguracao. They keep whatever the caller set until GravaSms uses them.
    ''' </summary>
    Private _ddd As String
    Private _celular As String
    Private _nomeCompleto As String
    Private _fechamento As Boolean
    Private _previaMovimento As Boolean
    ''' <summary>
    ''' Saved by GravaConfiguracao but not selected by CarregaConfiguracao, so a freshly loaded
    ''' object keeps its default False here.
    ''' </summary>
    Private _fechamentoSomenteBordero As Boolean

    Public Property FechamentoSomenteBordero As Boolean
        Get
            Return _fechamentoSomenteBordero
        End Get
        Set(ByVal value As Boolean)
            _fechamentoSomenteBordero = value
        End Set
    End Property

    Public Property PreviaMovimento As Boolean
        Get
            Return _previaMovimento
        End Get
        Set(ByVal value As Boolean)
            _previaMovimento = value
        End Set
    End Property

    Public Property Fechamento As Boolean
        Get
            Return _fechamento
        End Get
        Set(ByVal value As Boolean)
            _fechamento = value
        End Set
    End Property

    Public Property NomeCompleto As String
        Get
            Return _nomeCompleto
        End Get
        Set(ByVal value As String)
            _nomeCompleto = value
        End Set
    End Property

    Public Property Celular As String
        Get
            Return _celular
        End Get
        Set(ByVal value As String)
            _celular = value
        End Set
    End Property

    Public Property Ddd As String
        Get
            Return _ddd
        End Get
        Set(ByVal value As String)
            _ddd = value
        End Set
    End Property

    Public Property NaoImprimirFitaFechamento As Boolean
        Get
            Return _naoImprimirFitaFechamento
        End Get
        Set(ByVal value As Boolean)
            _naoImprimirFitaFechamento = value
        End Set
    End Property

    Public Property ImpAlteracaoQuantidade As Boolean
        Get
            Return _impAlteracaoQuantidade
        End Get
        Set(ByVal value As Boolean)
            _impAlteracaoQuantidade = value
        End Set
    End Property

    Public Property ImpCuponsRecebidos As Boolean
        Get
            Return _impCuponsRecebidos
        End Get
        Set(ByVal value As Boolean)
            _impCuponsRecebidos = value
        End Set
    End Property

    Public Property ImpCuponsCancelados As Boolean
        Get
            Return _impCuponsCancelados
        End Get
        Set(ByVal value As Boolean)
            _impCuponsCancelados = value
        End Set
    End Property

    Public Property ImpProdutosTransferidos As Boolean
        Get
            Return _impProdutosTransferidos
        End Get
        Set(ByVal value As Boolean)
            _impProdutosTransferidos = value
        End Set
    End Property

    Public Property ImpProdutosCancelados As Boolean
        Get
            Return _impProdutosCancelados
        End Get
        Set(ByVal value As Boolean)
            _impProdutosCancelados = value
        End Set
    End Property

    Public Property ImpProdutosVendidos As Boolean
        Get
            Return _impProdutosVendidos
        End Get
        Set(ByVal value As Boolean)
            _impProdutosVendidos = value
        End Set
    End Property

    ''' <summary>
    ''' Always writes the mirevel row first. The SMS recipient is written only after that update has
    ''' succeeded, so a failure in GravaSms leaves the print options already saved.
    ''' </summary>
    Public Sub GravaConfiguracao(idConfiguracao As Integer)
        Try
            ' fechamento_somente_bordero is appended without quotes. A VB Boolean concatenates as
            ' the text True or False, which MySQL reads as the keywords TRUE and FALSE, that is 1
            ' and 0.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set imprimir_alteracao_qtd='" & IIf(_impAlteracaoQuantidade = True, 1, 0) & "',nao_imprimir_fechamento='" & IIf(_naoImprimirFitaFechamento = True, 1, 0) & "'," &
                                                           "listacupons_cancelados='" & IIf(_impCuponsCancelados = True, 1, 0) & "',fechamento_cupons='" & IIf(_impCuponsRecebidos = True, 1, 0) & "',listaprodutos_cancelados='" & IIf(_impProdutosCancelados = True, 1, 0) & "'," &
                                                           "listaprodutos_tranferidos='" & IIf(_impProdutosTransferidos = True, 1, 0) & "',imprimir_produtos_vendidos='" & IIf(_impProdutosVendidos = True, 1, 0) & "',codigo_operador='" & Usuario.Codigo & "'," &
                                                           "nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "',fechamento_somente_bordero=" & _fechamentoSomenteBordero & " where id='" & idConfiguracao & "'")
            ' VB compares a Nothing string as equal to "", so a missing or empty DDD or phone
            ' number both skip the SMS step. And is not short-circuit, so both sides are always
            ' evaluated.
            If _ddd <> "" And _celular <> "" Then
                ' With Ddd="21" and a phone number set, but with Fechamento and PreviaMovimento
                ' both False, GravaSms is not called. An existing gw_sms_config row for that
                ' number is therefore not updated to turn off both notifications.
                If _fechamento = True Or _previaMovimento = True Then
                    GravaSms()
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in gw_sms_config with excluido=1 and the operator stamp. GravaSms
    ''' and CarregaSmsListagem only see rows with excluido=0, so saving the same number again
    ''' inserts a new row.
    ''' </summary>
    Public Sub ExcluiSms(idRegistro As Integer)
        Try
            ' This and the other gw_sms_config writes go through UtilitariosDll with
            ' TipoConexaoBancoDados.SQLSERVER and "evrafen", while the mirevel queries use
            ' UtilitariosGlobal.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_sms_config set excluido=1,codigo_operador='" & Usuario.Codigo & "'," &
                                                           "nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "' where id='" & idRegistro & "'",
                                                           TipoConexaoBancoDados.SQLSERVER, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Upsert for one recipient. It finds the active row for the current store, DDD and phone,
    ''' inserts the row if none exists, and then overwrites its cash register number, operator
    ''' stamp, flags and name. It can be called directly, which skips the DDD/phone and flag checks
    ''' that GravaConfiguracao does.
    ''' </summary>
    Public Sub GravaSms()
        Try
            Dim dt_dados As New DataTable
            ' The lookup key is store, DDD and phone. If several active rows match, only the first
            ' one returned is updated below.
            dt_dados = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_sms_config where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' and ddd='" & EscapaSql(_ddd) & "' and telefone='" & EscapaSql(_celular) & "'",
                                                                    TipoConexaoBancoDados.SQLSERVER, "", "evrafen")

            ' The insert fills only idloja, ddd and telefone. The remaining columns are set by the
            ' update that follows.
            If dt_dados.Rows.Count = 0 Then
                UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_sms_config (idloja,ddd,telefone) values " &
                                                            "('" & DadosEmpresa.IdLoja & "','" & EscapaSql(_ddd) & "','" & EscapaSql(_celular) & "')",
                                                            TipoConexaoBancoDados.SQLSERVER, "", "evrafen")
                ' Selects again with the same filter to get the new id. This depends on the
                ' inserted row matching excluido=0.
                dt_dados = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_sms_config where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' and ddd='" & EscapaSql(_ddd) & "' and telefone='" & EscapaSql(_celular) & "'",
                                                                        TipoConexaoBancoDados.SQLSERVER, "", "evrafen")
                ' Reached when the inserted row cannot be found again with the same filter. The
                ' Portuguese message is raised as a plain Exception, and the outer Catch wraps it
                ' once more.
                If dt_dados.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar os dados da gravação do sms!")
                End If
            End If

            ' fechamentos and previa_movimento are unquoted Booleans written as TRUE or FALSE. The
            ' row id is taken from the select, and NomeCompleto passes through EscapaSql.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_sms_config set numero_caixa='" & DadosEmpresa.NumeroCaixa & "'," &
                                                        "codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "'," &
                                                        "datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "',fechamentos=" & _fechamento & "" &
                                                        ",previa_movimento=" & _previaMovimento & ",nome_completo='" & EscapaSql(_nomeCompleto) & "' where id='" & dt_dados.Rows(0)("id") & "'",
                                                        TipoConexaoBancoDados.SQLSERVER, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Read-only list for display. It shows active recipients of the current store, oldest id
    ''' first, with the two flags turned into the labels SIM and NÃO.
    ''' </summary>
    Public Function CarregaSmsListagem() As DataTable
        Try
            ' Only a stored value of 1 shows as SIM. Any other value, including NULL, shows as
            ' NÃO. This query goes through UtilitariosGlobal without the connection arguments used
            ' by the other gw_sms_config calls.
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id,idloja,numero_caixa,ddd,telefone,codigo_operador,nome_operador,datahora,if(fechamentos=1,'SIM','NÃO') as fechamentos," &
                                                                  "if(previa_movimento=1,'SIM','NÃO') as previa_movimento,nome_completo from gw_sms_config where excluido=0 And idloja='" & DadosEmpresa.IdLoja & "' order by id asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False and leaves every field unchanged when no row has this id. Only the seven print
    ''' options are loaded.
    ''' </summary>
    Public Function CarregaConfiguracao(idConfiguracao As Integer) As Boolean
        Try
            Dim c_dados As New DataTable
            ' The column list is a multi-line string literal, so its line breaks and indentation
            ' become part of the SQL. MySQL treats them as whitespace.
            c_dados = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select imprimir_alteracao_qtd,listacupons_cancelados,fechamento_cupons,
                                                                    listaprodutos_cancelados,listaprodutos_tranferidos,imprimir_produtos_vendidos,
                                                                    nao_imprimir_fechamento from mirevel where id='" & idConfiguracao & "'")
            If c_dados.Rows.Count > 0 Then
                ' The same conversion rule as in the counter-sale loader applies: a NULL or a
                ' value that cannot be converted to Boolean throws and is rethrown by the Catch.
                _naoImprimirFitaFechamento = c_dados.Rows(0)("nao_imprimir_fechamento")
                _impAlteracaoQuantidade = c_dados.Rows(0)("imprimir_alteracao_qtd")
                _impCuponsCancelados = c_dados.Rows(0)("listacupons_cancelados")
                _impCuponsRecebidos = c_dados.Rows(0)("fechamento_cupons")
                _impProdutosCancelados = c_dados.Rows(0)("listaprodutos_cancelados")
                _impProdutosTransferidos = c_dados.Rows(0)("listaprodutos_tranferidos")
                _impProdutosVendidos = c_dados.Rows(0)("imprimir_produtos_vendidos")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same helper as in the counter-sale class, repeated here because it is Private to each class.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(valor, ""))
    End Function
End Class
