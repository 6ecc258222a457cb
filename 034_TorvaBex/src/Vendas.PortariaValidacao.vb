' Handles the entry-gate side of card-based sales: registering a customer, validating a generated
' consumption card for that customer, settling, blocking and cancelling cards, and recording a
' nominal placeholder product. Most methods call Inicializar, load licence data, then build MySQL
' statements against gw_portaria_cadastro and gw_vendas, scoped to licenca.Cliente(0)'s IdLoja and
' filtered on excluido=0 and baixa=0. State passes through the shared LancamentoDados, Abertura
' and cadastro.Cliente objects rather than through parameters, so PortariaGravaClienteCadastro
' must fill cadastro.Cliente before PortariaValidaCartaoParaUso reads its code. Most methods
' rethrow failures as a new Exception that carries only the original message.
Partial Public Class Vendas

    ''' <summary>
    ''' Branches on LancamentoDados.NumeroPedido. Zero means there is no open card order, so a
    ''' generic product line is recorded straight on the cash register. Otherwise the first open,
    ''' non-deleted gw_vendas row for that order number and LancamentoDados.MesaCartao is rewritten
    ''' to a nominal value of 1. Both branches therefore leave a sale worth 1 with no service
    ''' charge.
    ''' </summary>
    Public Sub GravarProdutoSemConsumo(ByVal nCartao As Integer)
        'grava produtos sendo o primeiro pronta entrega, caso envie apenas o parametro numero do cartao, sera gravado um produto generico
        Dim dtb As DataTable
        Dim nContador As Integer = 0
        '
        Try
            '
            Inicializar()
            '
            If LancamentoDados.NumeroPedido = 0 Then  'produto de pronta entrega, nao existe cartao aberto
                'venda direto no caixa, exemplo fazer o lançamento diretamente na gaveta
                LancamentoDados.CodigoProduto = 9999
                ' Quantity 1 times price 1 gives the same nominal total of 1 that the open-order
                ' branch writes.
                LancamentoDados.Quantidade = 1
                LancamentoDados.PrecoVenda = 1
                ' GravaProdutoVenda receives no product arguments and works from LancamentoDados,
                ' so the three assignments above must come before this call.
                Call GravaProdutoVenda(SetorLancamento.CAIXA, True, False)
                '
            Else  'pedidos abertos no cartao
                'grava itens da comanda
                dtb = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and mesa='" & LancamentoDados.MesaCartao & "' and excluido=0 and baixa=0")
                ' Only Rows(0) is updated. If several open rows match the order, table and store,
                ' the others keep their values.
                If dtb.Rows.Count > 0 Then
                    ' Sets unit price, subtotal, total and total-with-service to 1, service to 0
                    ' and people to 1, matching the direct-sale branch.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set valor_unitario=1, subtotal=1, total=1, servico=0, total_com_servico=1, numero_pessoas=1 where id='" & dtb.Rows(0)("id") & "'")
                Else
                    ' Nothing is written when no open row matches. The caller gets this message.
                    Throw New Exception("Pedido não encontrado!")
                End If
            End If
            '
        Catch ex As Exception
            ' Rethrows the caught exception object itself, so callers see its original type. The
            ' other methods here wrap only the message in a new Exception.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Marks the card's open registration as settled. It stamps the movement base date from
    ''' Abertura, the current date-time, the operator, the terminal number,
    ''' LancamentoDados.NumeroPedido and LancamentoDados.TotalComServico, so LancamentoDados must
    ''' already describe the settled order. A number of zero or less returns False without touching
    ''' the database.
    ''' </summary>
    Public Function PortariaBaixaCartao(ByVal numeroCartao As Integer) As Boolean
        'baixa o cartão e grava os dados
        Try
            '
            Inicializar()
            '
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            '
            If numeroCartao > 0 Then
                '
                utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set " & _
                                                         "baixa=1," & _
                                                         "baixa_database='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'," & _
                                                         "baixa_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'," & _
                                                         "baixa_codigo_operador='" & Abertura.CodigoOperadorAbertura & "'," & _
                                                         "baixa_nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "'," & _
                                                         "baixa_numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," & _
                                                         "baixa_numero_pedido='" & LancamentoDados.NumeroPedido & "'," & _
                                                         "baixa_valor='" & utilitarios.FormataMoedaMysql(LancamentoDados.TotalComServico) & "'" & _
                                                         " where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'")
                '
            Else
                Return False
            End If
            ' Returns True whether or not the update matched a row, because its result is not
            ' inspected.
            Return True
            '
        Catch ex As Exception
            ' Only the message survives; the original exception type and stack are replaced.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets bloqueado to 1 or 0 from bloquear on the open registration of the card. Blocking and
    ''' unblocking both overwrite the timestamp, reason and operator fields, so only the latest
    ''' action's details remain. Unlike PortariaBaixaCartao, an invalid card number throws instead
    ''' of returning False.
    ''' </summary>
    Public Function PortariaBloqueiaDesbloqueiaCartao(ByVal bloquear As Boolean, ByVal numeroCartao As Integer, ByVal motivo As String) As Boolean
        ' Before escaping, the reason is normalised by TrataTextoSemAcentuacaoComLimitador and
        ' trimmed.
        Try
            '
            Inicializar()
            '
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            '
            If numeroCartao > 0 Then
                '
                motivo = Trim(utilitarios.TrataTextoSemAcentuacaoComLimitador(motivo))
                '
                utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set " & _
                                                         "bloqueado='" & IIf(bloquear, "1", "0") & "'," & _
                                                         "bloqueado_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'," & _
                                                         "bloqueado_motivo='" & EscapaTextoMysql(motivo) & "'," & _
                                                         "bloqueado_codigo_operador='" & Abertura.CodigoOperadorAbertura & "'," & _
                                                         "bloqueado_nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "'" & _
                                                         " where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'")
                '
            Else
                ' Thrown for zero or negative numbers before any SQL is built.
                Throw New Exception("Numero do cartão inválido!")
            End If
            ' True does not mean a row changed: a card with no open registration still reaches
            ' this line.
            Return True
            '
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks only at the validated, open registration of the card. It returns True when its
    ''' sequencia column is non-empty and False when it is empty. A card with no such registration,
    ''' whether not generated, not yet validated, settled or deleted, throws instead of returning
    ''' False.
    ''' </summary>
    Public Function PortariaVerificaSeOsProdutosBaseForamLancados(ByVal numeroCartao As Integer) As Boolean
        Dim dtb As DataTable
        Try
            '
            Inicializar()
            '
            dtb = New DataTable
            '
            Dim _sql As String = ""
            Dim sequencia() As String
            '
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            '
            dtb = utilitarios.RealizaConecaoMysqlDataTable("select sequencia from gw_portaria_cadastro where excluido=0 and baixa=0 and validado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'")
            '
            If dtb.Rows.Count > 0 Then
                '
                If dtb.Rows(0)("sequencia") <> "" Then
                    '
                    Return True
                    '
                End If
                '
                Return False
                '
            Else
                ' Reached when the select returns no rows, for example a card generated but never
                ' validated (validado=0).
                Throw New Exception("Não foi possível obter os dados do cartão no cadastro!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the validated open cards whose cartao_master is the given card and cancels them all.
    ''' Control runs in two passes. The first pass lists each dependent's consumption and throws on
    ''' the first one that has any. Only if every dependent is clear does the second pass
    ''' soft-delete them, so no dependent is cancelled while another still has consumption. Returns
    ''' True also when there are no dependents.
    ''' </summary>
    Public Function VerificarExcluirDependenteConsumo(ByVal numeroCartaoMaster As Integer, ByVal motivoCancelamento As String) As Boolean
        Dim dtb As DataTable
        Try
            Inicializar()
            dtb = New DataTable
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            dtb = utilitarios.RealizaConecaoMysqlDataTable("select numero_cartao from gw_portaria_cadastro where excluido=0 and baixa=0 and validado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cartao_master='" & numeroCartaoMaster & "'")
            If dtb.Rows.Count > 0 Then
                For i As Integer = 0 To dtb.Rows.Count - 1
                    ' The listing call has no card argument, so the dependent is chosen through
                    ' LancamentoDados.MesaCartao. After the loop it still holds the last
                    ' dependent's number, and other code sharing LancamentoDados will see that
                    ' value.
                    LancamentoDados.MesaCartao = dtb.Rows(i)("numero_cartao")
                    Dim dtbConsumo As DataTable = CarregaVendaRealizadaListagem(False, False, TorvaBex.OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, False, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.TODOS, "", False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                    ' Any returned row counts as consumption, whatever its value.
                    If dtbConsumo.Rows.Count > 0 Then Throw New Exception("Há consumo nos cartões dos dependentes, operação cancelada!")
                Next
                For i As Integer = 0 To dtb.Rows.Count - 1
                    ' Clears validation and marks the dependent as deleted with date, time,
                    ' operator and reason. The reason goes through RemoveAcentuacao and
                    ' EscapaTextoMysql and is stored in both excluido_motivo and ocorrencia.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set validado=0,validado_cancelado=1,validado_cancelado_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',validado_cancelado_codigo='" & Abertura.CodigoOperadorAbertura & "',validado_cancelado_operador='" & Abertura.NomeOperadorAbertura & "',excluido=1,excluido_database='" & utilitarios.ObterDataAtualPadraoMysql() & "',excluido_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',excluido_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',excluido_nome_operador='" & Abertura.NomeOperadorAbertura & "',excluido_motivo='" & EscapaTextoMysql(utilitarios.RemoveAcentuacao(motivoCancelamento, False, True, 499)) & "',ocorrencia='" & EscapaTextoMysql(utilitarios.RemoveAcentuacao(motivoCancelamento, False, True, 499)) & "' where excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & dtb.Rows(i)("numero_cartao") & "'")
                Next
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cancels a validated card. The order of steps is: dependents first, then a check that the
    ''' card has no movement beyond its base products, then soft-deleting its open sales, then
    ''' clearing and deleting its registration. Dependents are cancelled and written before this
    ''' card's own checks run, so a later "movement found" error leaves them already deleted.
    ''' </summary>
    Public Function PortariaCancelaValidacao(ByVal numeroCartao As Integer, ByVal motivoCancelamento As String) As Boolean
        Dim dtb As DataTable
        Dim _sql As String = ""
        Dim sequencia() As String
        Try
            '
            Inicializar()
            '
            dtb = New DataTable
            '
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            '
            motivoCancelamento = Trim(utilitarios.TrataTextoSemAcentuacaoComLimitador(motivoCancelamento))
            '
            VerificarExcluirDependenteConsumo(numeroCartao, motivoCancelamento)
            '
            dtb = utilitarios.RealizaConecaoMysqlDataTable("select sequencia from gw_portaria_cadastro where excluido=0 and baixa=0 and validado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'")
            '
            If dtb.Rows.Count > 0 Then
                '
                If dtb.Rows(0)("sequencia") <> "" Then
                    '
                    sequencia = Split(dtb.Rows(0)("sequencia"), ";")
                    '
                    For nLaco As Integer = 0 To sequencia.Length - 1
                        '
                        If _sql = "" Then
                            ' Builds one clause per entry of the semicolon-separated sequencia
                            ' column. Each clause matches open gw_vendas rows on this card whose
                            ' sequencia differs from that entry. Example: stored value "12" gives
                            ' "... sequencia<>'12' and mesa='<card>'", so the lines recorded under
                            ' sequence 12 are not treated as movement.
                            _sql = "excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and sequencia<>'" & sequencia(nLaco) & "' and mesa='" & numeroCartao & "'"
                            '
                        Else
                            ' Later entries are appended as parenthesised OR groups. AND binds
                            ' tighter than OR in MySQL, so the first, unparenthesised clause
                            ' groups the same way.
                            _sql &= " or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and sequencia<>'" & sequencia(nLaco) & "' and mesa='" & numeroCartao & "')"
                            '
                        End If
                        '
                    Next
                    '
                Else
                    ' With no sequence recorded, any open sale on the card counts as movement.
                    _sql = "excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & numeroCartao & "'"
                    '
                End If
                '
            Else
                Throw New Exception("Não foi possível obter os dados do cartão no cadastro!")
            End If
            '
            dtb = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where " & _sql & " limit 0,1")
            ' The "limit 0,1" query only tests for existence. One matching row is enough to block
            ' the cancellation.
            If dtb.Rows.Count > 0 Then
                ' The throw happens before either update below, so the card's sales and
                ' registration stay untouched.
                Throw New Exception("Existe movimento lançado neste cartão nº: " & numeroCartao & ", operação cancelada!")
                '
            Else
                ' Reached only when every open sale on the card belongs to the recorded sequence.
                ' Those base-product lines are soft-deleted here with the cleaned reason and the
                ' operator.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql() & "',motivo_exclusao='" & EscapaTextoMysql(motivoCancelamento) & "',codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & numeroCartao & "'")
            End If
            '
            utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set validado=0,validado_cancelado=1,validado_cancelado_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',validado_cancelado_codigo='" & Abertura.CodigoOperadorAbertura & "',validado_cancelado_operador='" & Abertura.NomeOperadorAbertura & "',excluido=1,excluido_database='" & utilitarios.ObterDataAtualPadraoMysql() & "',excluido_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',excluido_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',excluido_nome_operador='" & Abertura.NomeOperadorAbertura & "',excluido_motivo='" & EscapaTextoMysql(utilitarios.RemoveAcentuacao(motivoCancelamento, False, True, 499)) & "',ocorrencia='" & EscapaTextoMysql(utilitarios.RemoveAcentuacao(motivoCancelamento, False, True, 499)) & "' where excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'")
            ' Returns True also when the registration update matches nothing.
            Return True
            '
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the consumption limit from the card's open registration, whether validated or not.
    ''' Throws when the card has no open registration.
    ''' </summary>
    Public Function PortariaObterLimiteCartao(ByVal numeroCartao As Decimal) As Decimal
        Dim dtbCartao As DataTable
        Try
            '
            Inicializar()
            '
            dtbCartao = New DataTable
            '
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            '
            dtbCartao = utilitarios.RealizaConecaoMysqlDataTable("select limite from gw_portaria_cadastro where excluido=0 And baixa=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'")
            If dtbCartao.Rows.Count > 0 Then
                ' Takes the first matching row. The column value is converted implicitly to the
                ' Decimal return type.
                Return dtbCartao.Rows(0)("limite")
            Else
                ' Covers cards that were never generated, as well as cards already settled or
                ' deleted.
                Throw New Exception("Cartão não gerado!")
            End If
            '
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads any existing customer into the shared cadastro.Cliente, searching by phone first and
    ''' by CPF otherwise. It then overwrites the name and contact fields with the parameters, saves,
    ''' reloads by code and throws if the customer is disabled. Unlike the other public methods, it
    ''' does not call Inicializar. Callers read the resulting customer from cadastro.Cliente, not
    ''' from the Boolean result.
    ''' </summary>
    Public Function PortariaGravaClienteCadastro(ByVal tipoDocumento As String, ByVal cpf As String, ByVal ddd As String, ByVal telefone As String, ByVal nome As String, ByVal email As String, ByVal dataAniversario As String, Optional ByVal codigoDependente As Integer = 0, Optional ByVal sexo As String = "", Optional ByVal ondeConheceu As String = "") As Boolean
        'GRAVA DADOS APENAS SE CPF OU TELEFONE NAO ESTIVER CADASTRADO, PARAMETRO PODE SER ENVIADO VAZIOS, EXEMPLO CPF E CARRO
        Try
            '
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            '
            Dim aNomeCompleto() As String
            ' The single address entry sent with the save. It is filled from the active-address
            ' fields loaded by the lookup.
            Dim objEndereco As New GwCadastro.cls_cliente_endereco
            '
            '**************************************
            ' CADASTRO
            '**************************************
            'grava somente se nao estiver cadastrado
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The operator on the customer record comes from the current cash-register opening in
            ' Abertura.
            cadastro.Cliente.CodigoOperador = Abertura.CodigoOperadorAbertura
            cadastro.Cliente.NomeOperador = Abertura.NomeCompletoOperadorAbertura
            ' Clears the identity fields left in the shared cadastro.Cliente by any previous
            ' customer before the lookup runs.
            cadastro.Cliente.CodigoCliente = 0
            cadastro.Cliente.Nome = ""
            cadastro.Cliente.Sobrenome = ""
            cadastro.Cliente.NomeCompleto = ""
            cadastro.Cliente.CpfCnpj = cpf
            cadastro.Cliente.DddPesquisa = ddd
            cadastro.Cliente.TelefonePesquisa = telefone
            ' Phone takes precedence: when both are given, CPF is not used for the search. When
            ' both are empty, no lookup happens and CodigoCliente stays 0 unless codigoDependente
            ' is given.
            If telefone <> "" Then
                cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.TELEFONE)
            ElseIf cpf <> "" Then
                cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CPF_CNPJ)
            End If
            '
            If codigoDependente > 0 Then cadastro.Cliente.CodigoCliente = codigoDependente
            ' Splits the name on single spaces: the first word becomes Nome and the rest are
            ' joined as Sobrenome. Example: "Ana Maria Souza" gives Nome "Ana", Sobrenome "Maria
            ' Souza" and NomeCompleto "Ana Maria Souza". A single word "Ana" gives NomeCompleto
            ' "Ana " with a trailing space. Repeated spaces produce empty words, which add extra
            ' spaces to Sobrenome.
            aNomeCompleto = Split(nome, " ")
            cadastro.Cliente.Sobrenome = ""
            cadastro.Cliente.Nome = ""
            cadastro.Cliente.NomeCompleto = ""
            '
            For nEtapa As Integer = 0 To aNomeCompleto.Length - 1
                '
                If nEtapa = 0 Then
                    cadastro.Cliente.Nome = aNomeCompleto(nEtapa)
                Else
                    If cadastro.Cliente.Sobrenome = "" Then
                        cadastro.Cliente.Sobrenome = aNomeCompleto(nEtapa)
                    Else
                        cadastro.Cliente.Sobrenome &= " " & aNomeCompleto(nEtapa)
                    End If
                    '
                End If
                '
            Next
            '
            cadastro.Cliente.NomeCompleto = cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome
            ' These assignments replace whatever the lookup loaded, even with empty strings, so an
            ' empty email parameter blanks a stored email.
            cadastro.Cliente.CpfCnpj = cpf
            cadastro.Cliente.DddAtivo = ddd
            cadastro.Cliente.DddPesquisa = ddd
            cadastro.Cliente.TelefoneAtivo = telefone
            cadastro.Cliente.TelefonePesquisa = telefone
            cadastro.Cliente.Email = email
            cadastro.Cliente.Aniversario = dataAniversario
            cadastro.Cliente.Aniversario = dataAniversario
            cadastro.Cliente.SexoCadastrados = sexo
            cadastro.Cliente.OndeConheceu = ondeConheceu
            '**************************************
            ' ENDERECO
            '**************************************
            'endereco, se nao existir
            cadastro.Cliente.Endereco = New List(Of GwCadastro.cls_cliente_endereco)
            ' Rebuilds the address list with one entry copied from the active address the lookup
            ' loaded. The customer's existing address is carried into the save instead of being
            ' dropped.
            objEndereco.Ativo = True
            objEndereco.Endereco = cadastro.Cliente.EnderecoAtivoEndereco
            objEndereco.Ativo = True
            objEndereco.Bairro = cadastro.Cliente.EnderecoAtivoBairro
            objEndereco.Cep = cadastro.Cliente.EnderecoAtivoCep
            objEndereco.Cidade = cadastro.Cliente.EnderecoAtivoCidade
            objEndereco.CodigoMunicipio = cadastro.Cliente.EnderecoAtivoCodigoMunicipio
            objEndereco.Complemento = cadastro.Cliente.EnderecoAtivoComplemento
            objEndereco.Distancia = cadastro.Cliente.EnderecoAtivoDistancia
            objEndereco.DistanciaTexto = cadastro.Cliente.EnderecoAtivoDistanciaTexto
            objEndereco.Estado = cadastro.Cliente.EnderecoAtivoEstado
            objEndereco.Latitude = cadastro.Cliente.EnderecoAtivoLatitude
            objEndereco.Longitude = cadastro.Cliente.EnderecoAtivoLongitude
            objEndereco.Numero = cadastro.Cliente.EnderecoAtivoNumero
            objEndereco.Referencia = cadastro.Cliente.EnderecoAtivoReferencia
            objEndereco.Regiao = cadastro.Cliente.EnderecoAtivoRegiao
            objEndereco.Uf = cadastro.Cliente.EnderecoAtivoUf
            cadastro.Cliente.Endereco.Add(objEndereco)
            '**************************************
            ' GRAVA E RECUPERA  O CADASTRO
            '**************************************
            'grava o cadastro
            cadastro.Cliente.TipoCliente = "FISICA"
            ' Saves with TipoCliente "FISICA". The reload by CodigoCliente that follows throws,
            ' naming the code, if the record cannot be read back.
            cadastro.Cliente.GravaCliente()
            'carrega os dados do registro
            If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) = False Then Throw New Exception("Não foi possível carregar os dados do cliente código: " & cadastro.Cliente.CodigoCliente)
            ' Runs after GravaCliente, so a disabled customer's record has already been saved when
            ' this error is raised.
            If cadastro.Cliente.Desabilitado Then Throw New Exception("Cliente bloqueado!" & vbNewLine & "Data bloqueio: " & cadastro.Cliente.DataAlteracao & vbNewLine & "Operador: " & cadastro.Cliente.NomeOperador & vbNewLine & "Motivo: " & cadastro.Cliente.MotivoDesativado)
            '
            Return True
            '
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Orchestrates card validation at the gate. When PortariaGerarCartaoJaValidado is False, it
    ''' registers the customer, checks the card, checks that the customer has not already entered,
    ''' validates the card and adds the product. When it is True, registration, the entry check and
    ''' the product are skipped, yet validation still runs whenever gravaProduto is True, using
    ''' whatever customer cadastro.Cliente already holds.
    ''' </summary>
    Public Function PortariaValidaCartao(ByVal numeroCartao As Integer, ByVal tipoDocumento As String, ByVal cpf As String, ByVal ddd As String, ByVal telefone As String, ByVal nome As String, ByVal email As String, ByVal dataAniversario As String, ByVal codigoProduto As Integer, ByVal quantidade As Decimal, Optional ByVal codigoDependente As Integer = 0, Optional ByVal gravaProduto As Boolean = True, Optional ByVal limiteConsumo As Decimal = 0, Optional sexo As String = "", Optional ondeConheceu As String = "") As Boolean
        'grava dados de cadastro
        'valida cartao para uso
        'lança o produto se enviado o parametro
        Try
            '
            Inicializar()
            '
            If licenca.Cliente.Count = 0 Then If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            '
            If configuracao.Geral.PortariaGerarCartaoJaValidado = False Then PortariaGravaClienteCadastro(tipoDocumento, cpf, ddd, telefone, nome, email, dataAniversario, codigoDependente, sexo, ondeConheceu)
            ' Runs before the entry check and validation, so a failure here stops the flow before
            ' any card update.
            PortariaConsultaCartaoGeradoOuValidado(numeroCartao)
            ' Relies on cadastro.Cliente.CodigoCliente filled by PortariaGravaClienteCadastro two
            ' lines above, so these two calls must stay in this order.
            If configuracao.Geral.PortariaGerarCartaoJaValidado = False Then PortariaVerificaSeClienteJaEntrou(cadastro.Cliente.CodigoCliente)
            '
            If gravaProduto Then PortariaValidaCartaoParaUso(numeroCartao, limiteConsumo)
            ' Adds the product only after PortariaValidaCartaoParaUso has marked the card
            ' validated.
            If configuracao.Geral.PortariaGerarCartaoJaValidado = False Then If gravaProduto Then PortariaIncluiProduto(numeroCartao, codigoProduto, quantidade)
            '
            MesaBloqueiaMesaCartao(False, False, False)
            ' The final call always runs on success, with all three flags False.
            Return True
            '
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks a generated, not-yet-validated card as validated and copies the customer from
    ''' cadastro.Cliente onto it. It needs a positive card number and a positive CodigoCliente. When
    ''' PortariaSemGerarCartao is on, the card is generated first by passing its number as both
    ''' range arguments to PortariaGerar.
    ''' </summary>
    Public Function PortariaValidaCartaoParaUso(ByVal numeroCartao As Integer, Optional ByVal limiteConsumo As Decimal = 0) As Boolean
        'DEPOIS DE COLETADO E GRAVADOS OS DADOS, GRAVA OS DADOS DO PERMITIDO
        Dim dtb As DataTable
        Try
            '
            Inicializar()
            '
            dtb = New DataTable
            '
            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' Zero and negative numbers are rejected before any query runs.
            If numeroCartao <= 0 Then Throw New Exception("Cartão inválido!")
            ' CodigoCliente comes from the shared cadastro.Cliente, so a customer must have been
            ' loaded or saved beforehand, as PortariaValidaCartao does.
            If cadastro.Cliente.CodigoCliente <= 0 Then Throw New Exception("Não foi possível obter o código do cliente!")
            ' dtb is handed to PortariaGerar and then replaced by the select on the next line.
            If configuracao.Geral.PortariaSemGerarCartao = True Then PortariaGerar(numeroCartao, numeroCartao, limiteConsumo, dtb)
            dtb = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_portaria_cadastro where excluido=0 and baixa=0 and validado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'")
            ' The select requires validado=0, so a card that is already validated also fails here
            ' with "Cartão não gerado!".
            If dtb.Rows.Count = 0 Then Throw New Exception("Cartão não gerado!")
            '
            utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set validado=1,validado_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',validado_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',validado_nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "',validado_terminal='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',codigo_cliente='" & cadastro.Cliente.CodigoCliente & "',nome='" & EscapaTextoMysql(cadastro.Cliente.Nome) & "',sobrenome='" & EscapaTextoMysql(cadastro.Cliente.Sobrenome) & "',nome_completo='" & EscapaTextoMysql(cadastro.Cliente.NomeCompleto) & "',ddd='" & EscapaTextoMysql(cadastro.Cliente.DddAtivo) & "',telefone='" & EscapaTextoMysql(cadastro.Cliente.TelefoneAtivo) & "',cpf='" & EscapaTextoMysql(cadastro.Cliente.CpfCnpj) & "',email='" & EscapaTextoMysql(cadastro.Cliente.Email) & "',data_aniversario='" & EscapaTextoMysql(cadastro.Cliente.Aniversario) & "',sexo='" & EscapaTextoMysql(cadastro.Cliente.Sexo.ToString()) & "',validacao_automatica='0' where excluido=0 and baixa=0 and validado=0 and numero_cartao='" & numeroCartao & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")
            '
            Return True
            '
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal. Nothing becomes "", each backslash is
    ''' doubled and each single quote is doubled. Example: "D'Ávila\x" becomes "D''Ávila\\x".
    ''' </summary>
    Private Function EscapaTextoMysql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
