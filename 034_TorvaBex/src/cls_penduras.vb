' Records a customer's tab ("pendura") operations in the gw_penduras MySQL table and keeps the
' customer's stored balance in step with them. GravaPendura writes one entry: it reads the current
' balance from the customer record, works out the new balance, inserts a row, fills it in, and
' then writes the new balance back to the customer. GravaOperacaoPorEmpresaAsync spreads one
' amount over the clients linked to a company. CancelaPendura soft-deletes an entry and recomputes
' the balances of the entries that follow it. The remaining functions read history, statements and
' linked-client totals. Every method shares the license, registry and helper objects created
' lazily by Inicializar.
Imports GwCadastro.Operacoes
Imports CytaRio
Imports Newtonsoft.Json

Public Class cls_penduras

    ''' <summary>
    ''' Registry access whose Cliente object is loaded by code and reused across calls. Each method
    ''' sets IdLoja and CodigoCliente on it before loading.
    ''' </summary>
    Private cadastro As GwCadastro.Operacoes
    Private utilitarios As CytaRio.Funcoes
    ''' <summary>
    ''' License data; every query takes the store id from Cliente.Item(0), so that list has to be
    ''' filled before any SQL is built.
    ''' </summary>
    Private licenca As GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Chooses the operation. It also decides, through ObterOpcaoPenduraTexto, whether the amount
    ''' is added or subtracted. GravaOperacaoPorEmpresaAsync can change it from ACERTO to CREDITO.
    ''' </summary>
    Private _opcaoPendura As TipoOperacaoPendura
    Private _dadosPagamento As DataTable
    ''' <summary>
    ''' Set only as a side effect of ObterOpcaoPenduraTexto. GravaPendura calls that function before
    ''' it reads this field.
    ''' </summary>
    Private calculoPendura As TipoCalculoFinanceiro
    Private _idLoja As Integer
    Private _codigoCliente As Integer
    ''' <summary>
    ''' Cash-register opening whose base date, operator and period are copied into each entry.
    ''' GravaPendura and its callers need it set.
    ''' </summary>
    Private _aberturaCaixa As cls_abertura_caixa
    ''' <summary>
    ''' Sale data (module, totals, order number) copied into the entry. GravaPendura needs it set.
    ''' </summary>
    Private _lancamentoVenda As cls_dados_lancamento
    ''' <summary>
    ''' Amount of the operation. For ACERTO it is the customer's new balance rather than a
    ''' difference.
    ''' </summary>
    Private _valor As Double
    Private _motivoDebitoAcerto As String
    Private _creditoPendura As Boolean

    ''' <summary>
    ''' Creates each helper only when it is still Nothing, so repeated calls reuse the same
    ''' instances and their loaded state. Every public operation calls this first, so callers need
    ''' no separate setup.
    ''' </summary>
    Sub Inicializar()
        Try
            If IsNothing(cadastro) Then
                cadastro = New GwCadastro.Operacoes
            End If
            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
            End If
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a single-quoted MySQL
    ''' literal. For example, O'Brien becomes O''Brien and a\b becomes a\\b. Nothing is returned
    ''' unchanged.
    ''' </summary>
    Private Function EscapaTextoMysql(texto As String) As String
        If texto Is Nothing Then Return texto
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    Property CreditoPenduta As Boolean
        Get
            Return _creditoPendura
        End Get
        Set(ByVal value As Boolean)
            _creditoPendura = value
        End Set
    End Property

    Property MotivoDebitoAcerto As String
        Get
            Return _motivoDebitoAcerto
        End Get
        Set(ByVal value As String)
            _motivoDebitoAcerto = value
        End Set
    End Property

    ''' <summary>
    ''' GravaOperacaoPorEmpresaAsync overwrites this with each portion it records, so afterwards it
    ''' holds the last portion written, not the original total.
    ''' </summary>
    Property Valor As Double
        Get
            Return _valor
        End Get
        Set(ByVal value As Double)
            _valor = value
        End Set
    End Property

    Property DadosPagamento As DataTable
        Get
            Return _dadosPagamento
        End Get
        Set(ByVal value As DataTable)
            _dadosPagamento = value
        End Set
    End Property

    Property OpcaoPendura As TipoOperacaoPendura
        Get
            Return _opcaoPendura
        End Get
        Set(ByVal value As TipoOperacaoPendura)
            _opcaoPendura = value
        End Set
    End Property

    Property LancamentoVenda As cls_dados_lancamento
        Get
            Return _lancamentoVenda
        End Get
        Set(ByVal value As cls_dados_lancamento)
            _lancamentoVenda = value
        End Set
    End Property

    Property AberturaCaixa As cls_abertura_caixa
        Get
            Return _aberturaCaixa
        End Get
        Set(ByVal value As cls_abertura_caixa)
            _aberturaCaixa = value
        End Set
    End Property

    Property CodigoCliente As Integer
        Get
            Return _codigoCliente
        End Get
        Set(ByVal value As Integer)
            _codigoCliente = value
        End Set
    End Property

    Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Integer)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Writes one tab entry for _codigoCliente and updates that customer's stored balance. It needs
    ''' AberturaCaixa and LancamentoVenda set beforehand. Any failure is rethrown as a new exception
    ''' that carries only the message text.
    ''' </summary>
    Sub GravaPendura()

        Try

            Me.Inicializar()

            Dim dadosInsercao As DataTable = New DataTable
            Dim telefoneCliente As String = ""
            Dim novoSaldoCliente As Double = 0
            Dim saldoAnterior As Double = 0
            ' Must run before the Select Case below, because this call is what sets calculoPendura
            ' for the current operation.
            Dim tipoOperacao As String = Me.ObterOpcaoPenduraTexto()

            Dim codigoClienteAuxiliar As Long = Me._codigoCliente

            ' The license is fetched only when its client list is empty. Every later line reads
            ' item 0 of that list.
            If licenca.Cliente.Count < 1 Then
                If licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult = False Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            ' Fills _idLoja from the license only when it is unset. The lookups and SQL below use
            ' the license's IdLoja directly.
            If _idLoja <= 0 Then
                _idLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            End If

            'buscar a empresa do cliente para obter o codigo da empresa pendura
            cadastro.Cliente.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = Me._codigoCliente

            ' Loading the customer supplies the current balance, name, phone and company-link
            ' fields that the entry copies.
            If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) <> True Then
                Throw New Exception("Não foi possível obter os dados do cliente: " & Me._codigoCliente)
            End If

            ' Only the first registered phone is stored, as DDD and number separated by a space.
            ' With no phone the field stays empty.
            If cadastro.Cliente.Telefone.Count > 0 Then
                telefoneCliente = cadastro.Cliente.Telefone.Item(0).Ddd & " " & cadastro.Cliente.Telefone.Item(0).Telefone
            End If

            ' The helper is given a limit argument of 299, and the result is trimmed. An empty
            ' reason is left as it is.
            If Me._motivoDebitoAcerto <> "" Then
                Me._motivoDebitoAcerto = Trim(utilitarios.TrataTextoSemAcentuacaoComLimitador(Me._motivoDebitoAcerto, 299))
            End If

            ' The customer record's balance is the starting point and is stored as saldo_anterior.
            saldoAnterior = cadastro.Cliente.Saldo

            ' Example: balance -50. A DEBITO or VENDA of 20 gives -70, and a CREDITO of 30 gives
            ' -20. An option that ObterOpcaoPenduraTexto does not map matches neither case, so the
            ' new balance stays 0.
            Select Case Me.calculoPendura
                Case TipoCalculoFinanceiro.ADICAO
                    novoSaldoCliente = cadastro.Cliente.Saldo + Me._valor
                Case TipoCalculoFinanceiro.SUBTRACAO
                    novoSaldoCliente = cadastro.Cliente.Saldo - Me._valor
            End Select

            ' ACERTO replaces the balance outright, whatever its arithmetic case gave. With
            ' balance -50 and Valor 100, the new balance is 100.
            If Me._opcaoPendura = TipoOperacaoPendura.ACERTO Then
                novoSaldoCliente = Me._valor
            End If

            ' The row is created with only store and customer. Its id is then found by taking the
            ' newest row for that pair, and all other columns are filled by the update below.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_penduras (idloja, cod_cliente) values ('" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','" & Me.cadastro.Cliente.CodigoCliente & "')", TipoConexaoBancoDados.gw_penduras, "", "evrafen")

            dadosInsercao = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_penduras where idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & Me.cadastro.Cliente.CodigoCliente & "' order by id desc limit 0,1", TipoConexaoBancoDados.gw_penduras, "", "evrafen")

            ' If the new row cannot be found, an exception is thrown. The bare row already
            ' inserted is left in the table, and the customer balance is not changed.
            If dadosInsercao.Rows.Count > 0 Then

                ' valor_pendura and liquido_pendura both receive Valor. saldo and saldo_anterior
                ' hold the balances after and before the operation. id_empresa_convenio comes from
                ' the customer's company link, and the linked-client queries in this class search
                ' on that column.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_penduras set nome_cliente='" & EscapaTextoMysql(cadastro.Cliente.Nome) & " " & EscapaTextoMysql(cadastro.Cliente.Sobrenome) & "'," &
                                                      "telefone='" & EscapaTextoMysql(telefoneCliente) & "'," &
                                                      "datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                      "data_base='" & utilitarios.FormataDataMysql(Me._aberturaCaixa.DataBaseMovimento) & "'," &
                                                      "codigo_operador='" & Me._aberturaCaixa.CodigoOperadorAbertura & "'," &
                                                      "nome_operador='" & EscapaTextoMysql(Me._aberturaCaixa.NomeCompletoOperadorAbertura) & "'," &
                                                      "numero_caixa='" & Me.licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                      "periodo='" & Me._aberturaCaixa.ObtemPeriodoRetornoTexto() & "'," &
                                                      "modulo='" & Me._lancamentoVenda.Modulo.ToString() & "'," &
                                                      "numero_abertura='" & Me._aberturaCaixa.NumeroFechamento & "'," &
                                                      "total_produto='" & utilitarios.FormataMoedaMysql(Me._lancamentoVenda.SubTotal, 2, True) & "'," &
                                                      "servico='" & utilitarios.FormataMoedaMysql(Me._lancamentoVenda.Servico, 2, True) & "'," &
                                                      "desconto='" & utilitarios.FormataMoedaMysql(Me._lancamentoVenda.Desconto, 2, True) & "'," &
                                                      "liquido='" & utilitarios.FormataMoedaMysql(Me._lancamentoVenda.TotalComServico, 2, True) & "'," &
                                                      "numero_pedido='" & Me._lancamentoVenda.NumeroPedido & "'," &
                                                      "valor_pendura='" & utilitarios.FormataMoedaMysql(Me._valor, 2, True) & "'," &
                                                      "liquido_pendura='" & utilitarios.FormataMoedaMysql(Me._valor, 2, True) & "'," &
                                                      "modo_selecao='TELEFONE'," &
                                                      "saldo='" & utilitarios.FormataMoedaMysql(novoSaldoCliente, 2, True) & "'," &
                                                      "tipo_operacao='" & tipoOperacao & "'," &
                                                      "motivo='" & EscapaTextoMysql(Me._motivoDebitoAcerto) & "'," &
                                                      "saldo_anterior='" & utilitarios.FormataMoedaMysql(saldoAnterior, 2, True) & "'," &
                                                      "id_empresa_convenio='" & cadastro.Cliente.CodigoEmpresaPendura & "'," &
                                                      "razao_empresa_convenio='" & EscapaTextoMysql(cadastro.Cliente.RazaoSocialEmpresaPendura) & "'," &
                                                      "grupo_pendura_empresa='" & EscapaTextoMysql(cadastro.Cliente.GrupoPendura) & "'," &
                                                      "limite_grupo_pendura='" & utilitarios.FormataMoedaMysql(cadastro.Cliente.LimiteGrupoPendura, 2, True) & "' where id='" & dadosInsercao.Rows(0).Item("id") & "'", TipoConexaoBancoDados.gw_penduras, "", "evrafen")

            Else
                Throw New Exception("Não foi possível selecionar os dados da pendura!")
            End If

            'inserir saaldo atual na tabela do cliente
            cadastro.Cliente.EditaSaldoCliente(_aberturaCaixa.CodigoOperadorAbertura, _aberturaCaixa.NomeCompletoOperadorAbertura, novoSaldoCliente)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes the entry found for the given order numbers. It then replays later entries of
    ''' the same customer to rebuild their saldo and saldo_anterior, and stores the resulting
    ''' balance on the customer record.
    ''' </summary>
    Sub CancelaPendura(numeroPedidoAgrupados As String, motivoCancelamento As String, abertura As cls_abertura_caixa)

        Try

            Me.Inicializar()

            Dim dadosconsulta As DataTable = New DataTable
            Dim dadosconsulta2 As DataTable = New DataTable
            Dim saldoAtualCliente As Double = 0
            Dim saldoAnteriorCliente As Double = 0
            Dim consultaSaldo As String = ""

            ' Unlike the other methods, this one reloads the license on every call, synchronously.
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter os dados na licença!")
            End If

            ' The order numbers are comma-separated. Each piece becomes a condition, and the
            ' conditions are joined with OR.
            Dim pedidos = Split(numeroPedidoAgrupados, ",")

            If pedidos.Length > 0 Then

                For c = 0 To pedidos.Length - 1
                    ' Example: "12,15" gives excluido=0 and idloja='L' and numero_pedido='12' or
                    ' (excluido=0 and idloja='L' and numero_pedido='15'), where L stands for the
                    ' store id.
                    If consultaSaldo = "" Then
                        consultaSaldo = "excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoMysql(pedidos(c)) & "'"
                    Else
                        consultaSaldo = consultaSaldo & " or " & "(excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoMysql(pedidos(c)) & "')"
                    End If
                Next

            Else
                Throw New Exception("Não foi possível selecionar o numero do pedido!")
            End If

            ' The replay, the balance update and the exclusion below all act on the first row this
            ' query returns.
            dadosconsulta = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_penduras where " & consultaSaldo, TipoConexaoBancoDados.gw_penduras, "", "evrafen")

            If dadosconsulta.Rows.Count > 0 Then
                Me.cadastro.Cliente.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
                Me.cadastro.Cliente.CodigoCliente = CInt(dadosconsulta.Rows(0).Item("cod_cliente"))
                If Me.cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) <> True Then
                    Throw New Exception("Não foi possível localizar o cadastro do cliente!")
                End If
                ' Both running values start from the balance the customer had before the cancelled
                ' entry, as if that entry had never happened.
                saldoAtualCliente = dadosconsulta.Rows(0).Item("saldo_anterior")
                saldoAnteriorCliente = dadosconsulta.Rows(0).Item("saldo_anterior")
                ' Later live entries of the same customer in id order. Each one is recomputed on
                ' top of the balance carried so far.
                dadosconsulta2 = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras where excluido=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & dadosconsulta.Rows(0).Item("cod_cliente") & "' and id>'" & (dadosconsulta.Rows(0).Item("id")) & "' order by id asc", TipoConexaoBancoDados.gw_penduras, "", "evrafen")
                If dadosconsulta2.Rows.Count > 0 Then
                    For r = 0 To dadosconsulta2.Rows.Count - 1
                        ' The balance carried in becomes this row's saldo_anterior before the
                        ' row's own operation is applied.
                        saldoAnteriorCliente = saldoAtualCliente
                        'saldo
                        Select Case Me.ObterOpcaoPenduraVariavel(CStr(dadosconsulta2.Rows(r).Item("tipo_operacao")))
                            Case TipoOperacaoPendura.ACERTO
                                saldoAtualCliente = CDbl((dadosconsulta2.Rows(r).Item("valor_pendura")))
                            Case TipoOperacaoPendura.CREDITO
                                saldoAtualCliente = saldoAtualCliente + CDbl((dadosconsulta2.Rows(r).Item("valor_pendura")))
                            Case TipoOperacaoPendura.DEBITO, TipoOperacaoPendura.VENDA
                                saldoAtualCliente = saldoAtualCliente - CDbl((dadosconsulta2.Rows(r).Item("valor_pendura")))
                        End Select
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_penduras set saldo='" & utilitarios.FormataMoedaMysql(saldoAtualCliente, 2, True) & "',saldo_anterior='" & utilitarios.FormataMoedaMysql(saldoAnteriorCliente, 2, True) & "' where id='" & dadosconsulta2.Rows(r).Item("id") & "'", TipoConexaoBancoDados.gw_penduras, "", "evrafen")
                    Next
                Else
                    ' With no later entries, the balance is taken from the newest live entry
                    ' before the cancelled one. If there is none, the balance becomes 0.
                    dadosconsulta2 = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras where excluido=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & dadosconsulta.Rows(0).Item("cod_cliente") & "' and id<'" & (dadosconsulta.Rows(0).Item("id")) & "' order by id desc limit 0,1", TipoConexaoBancoDados.gw_penduras, "", "evrafen")
                    If dadosconsulta2.Rows.Count > 0 Then
                        saldoAtualCliente = dadosconsulta2.Rows(0).Item("saldo")
                        saldoAnteriorCliente = dadosconsulta2.Rows(0).Item("saldo_anterior")
                    Else
                        saldoAnteriorCliente = 0
                        saldoAtualCliente = 0
                    End If
                End If

                ' Code and store are set again before saving, since the registry object was loaded
                ' from the same values earlier.
                Me.cadastro.Cliente.CodigoCliente = CInt(dadosconsulta.Rows(0).Item("cod_cliente"))
                Me.cadastro.Cliente.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
                Me.cadastro.Cliente.EditaSaldoCliente(abertura.CodigoOperadorAbertura, abertura.NomeCompletoOperadorAbertura, saldoAtualCliente)

                ' The row is kept but flagged excluido=1, with the operator and time. Every
                ' balance query in this class filters on excluido=0.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_penduras set excluido=1," &
                                                         "excluido_codigo_operador='" & abertura.CodigoOperadorAbertura & "'," &
                                                         "excluido_nome_operador='" & EscapaTextoMysql(abertura.NomeCompletoOperadorAbertura) & "'," &
                                                         "excluido_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "'" &
                                                         " where id='" & dadosconsulta.Rows(0).Item("id") & "'", TipoConexaoBancoDados.gw_penduras, "", "evrafen")

            Else
                Throw New Exception("Não foi possível selecionar os dados da pendura!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the ACERTO and DEBITO rows of _codigoCliente for the license's store, newest first.
    ''' Deleted rows are not filtered out.
    ''' </summary>
    Function CarregaHistoricoOperacao() As DataTable

        Try

            Me.Inicializar()

            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            ' Zero or negative codes are rejected before any query is run.
            If (Me._codigoCliente > 0) = False Then
                Throw New Exception("Código do cliente informado inválido!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras where idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & Me._codigoCliente & "'  and tipo_operacao='ACERTO' or (idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & Me._codigoCliente & "' and tipo_operacao='DEBITO') order by id desc", TipoConexaoBancoDados.gw_penduras, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns every row of _codigoCliente for the store in id order, including soft-deleted ones.
    ''' The customer must exist in the registry, or an exception is thrown.
    ''' </summary>
    Function CarregaListagemPendura() As DataTable

        Try

            Me.Inicializar()

            Dim dadosRetorno As DataTable = New DataTable

            If licenca.Cliente.Count < 1 Then
                If licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult = False Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            'buscar dados do cadastro do cliente
            Me.cadastro.Cliente.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
            Me.cadastro.Cliente.CodigoCliente = Me._codigoCliente
            If Me.cadastro.Cliente.CarregaVariavelClienteAsyncrona(GwCadastro.OpcaoPesquisaCliente.CODIGO).GetAwaiter.GetResult <> True Then
                Throw New Exception("Cliente não encontrado no cadastro!")
            End If

            ' Both branches run the same query, so the person type does not change the result.
            If Me.cadastro.Cliente.TipoPessoaEnum = GwCadastro.TipoPessoaEnum.JURIDICA Then
                dadosRetorno = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras where idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & Me._codigoCliente & "' order by id asc", TipoConexaoBancoDados.gw_penduras, "", "evrafen")
            Else
                dadosRetorno = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras where idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & Me._codigoCliente & "' order by id asc", TipoConexaoBancoDados.gw_penduras, "", "evrafen")
            End If

            Return dadosRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Maps the text stored in tipo_operacao back to the enum. Any other text falls through the
    ''' Select Case, and the function then returns the enum's default value.
    ''' </summary>
    Function ObterOpcaoPenduraVariavel(opcao As String) As TipoOperacaoPendura

        Try

            Select Case opcao
                Case "ACERTO"
                    Return TipoOperacaoPendura.ACERTO
                Case "CREDITO"
                    Return TipoOperacaoPendura.CREDITO
                Case "DEBITO"
                    Return TipoOperacaoPendura.DEBITO
                Case "VENDA"
                    Return TipoOperacaoPendura.VENDA
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns the text stored in tipo_operacao and, as a side effect, sets calculoPendura. ACERTO
    ''' and CREDITO add; DEBITO and VENDA subtract. An unmapped option returns Nothing and leaves
    ''' calculoPendura unchanged.
    ''' </summary>
    Function ObterOpcaoPenduraTexto() As String

        Try

            Select Case Me._opcaoPendura
                Case TipoOperacaoPendura.ACERTO
                    Me.calculoPendura = TipoCalculoFinanceiro.ADICAO
                    Return "ACERTO"
                Case TipoOperacaoPendura.CREDITO
                    Me.calculoPendura = TipoCalculoFinanceiro.ADICAO
                    Return "CREDITO"
                Case TipoOperacaoPendura.DEBITO
                    Me.calculoPendura = TipoCalculoFinanceiro.SUBTRACAO
                    Return "DEBITO"
                Case TipoOperacaoPendura.VENDA
                    Me.calculoPendura = TipoCalculoFinanceiro.SUBTRACAO
                    Return "VENDA"
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' For a legal-entity customer with linked clients, spreads Valor over those clients through
    ''' repeated GravaPendura calls. Anyone else gets a single GravaPendura. The customer code is
    ''' restored at the end, but Valor and possibly OpcaoPendura keep the last values written.
    ''' </summary>
    Async Function GravaOperacaoPorEmpresaAsync() As Task

        Try

            Me.Inicializar()

            Dim totalPenduraLancar As Decimal = 0
            ' The full amount to distribute. totalGravado sums what has actually been recorded, to
            ' be compared with it later.
            Dim totalPenduraVali As Decimal = Me._valor
            Dim totalGravado As Decimal = 0
            Dim codigoClientePrincipal As Long = Me._codigoCliente
            Dim penduraSobreTroco As Decimal = 0

            Dim dadosEmpresa As DataTable = New DataTable
            Dim saldoCliente As Decimal = 0
            Dim aplicouValeResto As Boolean = False

            If licenca.Cliente.Count < 1 Then
                Await licenca.ObterDadosLicencaAsync()
            End If

            'buscar dados do cadastro do cliente
            Me.cadastro.Cliente.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
            Me.cadastro.Cliente.CodigoCliente = Me._codigoCliente
            If Me.cadastro.Cliente.CarregaVariavelClienteAsyncrona(GwCadastro.OpcaoPesquisaCliente.CODIGO).GetAwaiter.GetResult <> True Then
                Throw New Exception("Cliente não encontrado no cadastro!")
            End If

            ' Linked clients are looked up only for JURIDICA customers. For anyone else
            ' dadosEmpresa stays empty, and the Else branch records the entry directly.
            If Me.cadastro.Cliente.TipoPessoaEnum = GwCadastro.TipoPessoaEnum.JURIDICA Then
                dadosEmpresa = Await CarregaClienteVinculadosAgrupadosAsync(Me._codigoCliente, False)
            End If

            If dadosEmpresa.Rows.Count > 0 Then

                'existe empresa vinculdada
                aplicouValeResto = False
                totalPenduraLancar = totalPenduraVali

                ' verifica se o pendura é vinculado por uma empresa

                For c = 0 To dadosEmpresa.Rows.Count - 1
                    ' The shared registry object is repointed at each linked client to read its
                    ' balance. GravaPendura reloads the client itself using _codigoCliente.
                    Me.cadastro.Cliente.CodigoCliente = CInt(dadosEmpresa.Rows(c).Item("cod_cliente"))
                    If Me.cadastro.Cliente.CarregaVariavelClienteAsyncrona(GwCadastro.OpcaoPesquisaCliente.CODIGO).GetAwaiter.GetResult = True Then
                        'carregar o saldo do cliente
                        Select Case Me._opcaoPendura
                            Case TipoOperacaoPendura.CREDITO
                                'validar se o saldo de todos os clientes não é positivo, só grava croncom um saldo negativo
                                If Me.cadastro.Cliente.Saldo < 0 Then

                                    ' Once the amount is used up, the loop stops. This check is
                                    ' reached only for clients that qualify.
                                    If (totalPenduraLancar = 0) Then
                                        Exit For
                                    End If

                                    ' Replace removes the minus sign from the balance's text form,
                                    ' giving its absolute value. Example: remaining 100 and
                                    ' balance -30 give valor 30 and remaining 70. A next balance
                                    ' of -90 then gets 70, and remaining becomes 0.
                                    If totalPenduraLancar >= CDec(Replace(Me.cadastro.Cliente.Saldo, "-", "")) Then

                                        'faça a divisão de pendura por cliente de forma que o pendura fique inteiro para todos os clientes
                                        totalPenduraLancar = totalPenduraLancar + Me.cadastro.Cliente.Saldo
                                        Me._valor = Replace(Me.cadastro.Cliente.Saldo, "-", "")
                                    ElseIf totalPenduraLancar < CDec(Replace(Me.cadastro.Cliente.Saldo, "-", "")) Then
                                        Me._valor = totalPenduraLancar
                                        totalPenduraLancar = 0
                                    End If

                                    Me._codigoCliente = CInt(dadosEmpresa.Rows(c).Item("cod_cliente"))

                                    GravaPendura()

                                    totalGravado = totalGravado + Me._valor

                                End If
                            Case TipoOperacaoPendura.DEBITO
                                ' A DEBITO goes only to clients with a positive balance, taking at
                                ' most that balance. Example: remaining 100 and balance 40 give
                                ' valor 40 and remaining 60.
                                If Me.cadastro.Cliente.Saldo > 0 Then

                                    If totalPenduraLancar = 0 Then
                                        Exit For
                                    End If

                                    If totalPenduraLancar >= CDec(Replace(Me.cadastro.Cliente.Saldo, "-", "")) Then
                                        'faça a divisão de pendura por cliente de forma que o pendura fique inteiro para todos os clientes
                                        totalPenduraLancar = totalPenduraLancar - Me.cadastro.Cliente.Saldo
                                        Me._valor = Replace(Me.cadastro.Cliente.Saldo, "-", "")
                                    ElseIf totalPenduraLancar < CDec(Replace(Me.cadastro.Cliente.Saldo, "-", "")) Then
                                        Me._valor = totalPenduraLancar
                                        totalPenduraLancar = 0
                                    End If

                                    Me._codigoCliente = CInt(dadosEmpresa.Rows(c).Item("cod_cliente"))
                                    GravaPendura()

                                    totalGravado = totalGravado + Me._valor

                                End If
                            ' An ACERTO sets every linked client's balance to an equal share of
                            ' the total. If FormataMoedaBrasil gives 33.33 for 100/3, the three
                            ' writes total 99.99.
                            Case TipoOperacaoPendura.ACERTO

                                If totalPenduraVali > 0 Then

                                    ' A total of zero or less sets each client's balance to 0.
                                    Me._valor = utilitarios.FormataMoedaBrasil(totalPenduraVali / dadosEmpresa.Rows.Count, True, 2)
                                Else
                                    Me._valor = 0
                                End If

                                Me._codigoCliente = CInt(dadosEmpresa.Rows(c).Item("cod_cliente"))
                                GravaPendura()

                                totalGravado = totalGravado + Me._valor
                        End Select

                    End If

                Next

                ' The part of the total not recorded in the first pass. In the ACERTO example
                ' above it is 0.01. When a CREDITO or DEBITO is fully placed, it is 0.
                penduraSobreTroco = utilitarios.FormataMoedaBrasil(totalPenduraVali - totalGravado, True, 2)


                If penduraSobreTroco > 0 Then

                    ' From here totalGravado counts only the leftover pass, measured against the leftover.
                    totalGravado = 0
                    totalPenduraVali = penduraSobreTroco
                    Me._codigoCliente = codigoClientePrincipal
                    ' The linked list is read again for the main company code, and the leftover is
                    ' shared evenly across it.
                    dadosEmpresa = Await CarregaClienteVinculadosAgrupadosAsync(Me._codigoCliente, False)
                    'verificar total de empresas vinculadas

                    totalPenduraLancar = utilitarios.FormataMoedaBrasil((penduraSobreTroco / dadosEmpresa.Rows.Count), True, 2)

                    ' A share that formats to zero is raised to one cent, so at least something is
                    ' written.
                    If totalPenduraLancar = 0 Then
                        totalPenduraLancar = 0.01D
                    End If

                    For c = 0 To dadosEmpresa.Rows.Count - 1
                        ' The leftover must add to the balances just set, not replace them. An
                        ' ACERTO is therefore recorded as CREDITO from here on, and the property
                        ' keeps that value afterwards.
                        If Me._opcaoPendura = TipoOperacaoPendura.ACERTO Then
                            Me._opcaoPendura = TipoOperacaoPendura.CREDITO
                        End If
                        Me._codigoCliente = CInt(dadosEmpresa.Rows(c).Item("cod_cliente"))
                        Me._valor = totalPenduraLancar

                        GravaPendura()

                        totalGravado = totalGravado + Me._valor

                        ' With a one-cent share, only the first client receives it, and that cent
                        ' equals the whole leftover in the 0.01 example.
                        If totalPenduraLancar = 0.01 Then
                            Exit For
                        End If

                    Next
                End If

                ' Any rounding remainder goes to the first listed client. Example: a leftover of
                ' 10 over 3 clients at 3.33 each records 9.99, and the remaining 0.01 is written
                ' here.
                If totalGravado <> totalPenduraVali Then

                    totalGravado = totalPenduraVali - totalGravado
                    Me._codigoCliente = CInt(dadosEmpresa.Rows(0).Item("cod_cliente"))
                    Me._valor = totalGravado
                    ' Skipped when the share was one cent, because that pass already placed the
                    ' whole leftover.
                    If totalPenduraLancar <> 0.01 Then
                        GravaPendura()
                    End If

                End If

            Else
                ' não é empresa vinculada, grava normal
                GravaPendura()
            End If

            ' Restores the caller's customer code, which the loops replaced with each linked
            ' client's code.
            Me._codigoCliente = codigoClientePrincipal

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns one row per client whose live entries point to the given company through
    ''' id_empresa_convenio. With apenasNegativos, only rows whose saldo is below zero count. The
    ''' rows come back in id order.
    ''' </summary>
    Async Function CarregaClienteVinculadosAgrupadosAsync(codigoClienteEmpresa As Long, apenasNegativos As Boolean) As Task(Of DataTable)

        Try

            Me.Inicializar()

            If licenca.Cliente.Count < 1 Then
                Await licenca.ObterDadosLicencaAsync()
            End If

            If apenasNegativos = True Then
                Return Await utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras where excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and id_empresa_convenio='" & codigoClienteEmpresa & "' and saldo<0 group by cod_cliente order by id asc", TipoConexaoBancoDados.gw_penduras, "")
            Else
                Return Await utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras where excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and id_empresa_convenio='" & codigoClienteEmpresa & "' group by cod_cliente order by id asc", TipoConexaoBancoDados.gw_penduras, "")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds up the newest live balance of each client linked to the company. Example: latest
    ''' balances -20 and 15 give -5.
    ''' </summary>
    Async Function PenduraCarregaSaldoClientesVinculadosAsync(codigoEmpresaPendura As Long) As Task(Of Decimal)

        Try

            Me.Inicializar()

            Dim dadosRetonroClientesVinculados As DataTable = New DataTable
            Dim dadosRetornoPenduraCliente As DataTable = New DataTable
            Dim saldoClientesVinculados As Decimal = 0

            If licenca.Cliente.Count < 1 Then
                Await licenca.ObterDadosLicencaAsync()
            End If

            ' A company code of zero or less returns 0 without querying.
            If codigoEmpresaPendura <= 0 Then
                Return 0
            End If

            dadosRetonroClientesVinculados = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select cod_cliente from gw_penduras where excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and id_empresa_convenio='" & codigoEmpresaPendura & "' group by cod_cliente", TipoConexaoBancoDados.gw_penduras, "")

            For c = 0 To dadosRetonroClientesVinculados.Rows.Count - 1

                ' Only the newest entry for each client and company is read, since each entry's
                ' saldo already carries the running balance.
                dadosRetornoPenduraCliente = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select saldo from gw_penduras where excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & dadosRetonroClientesVinculados.Rows(c).Item("cod_cliente") & "' and id_empresa_convenio='" & codigoEmpresaPendura & "' order by id desc limit 0,1", TipoConexaoBancoDados.gw_penduras, "")

                For s = 0 To dadosRetornoPenduraCliente.Rows.Count - 1
                    saldoClientesVinculados = saldoClientesVinculados + CDec(dadosRetornoPenduraCliente.Rows(s).Item("saldo"))
                Next
            Next

            Return saldoClientesVinculados

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Counts distinct linked clients: the query groups by cod_cliente, so each client gives one
    ''' row.
    ''' </summary>
    Async Function PenduraQtdClientesVinculadosEmpresa(codigoEmpresaPendura As Long) As Task(Of Integer)

        Try

            Me.Inicializar()

            Dim dadosRetonroClientesVinculados As DataTable = New DataTable

            If licenca.Cliente.Count < 1 Then
                Await licenca.ObterDadosLicencaAsync()
            End If

            dadosRetonroClientesVinculados = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select id from gw_penduras where excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and id_empresa_convenio='" & codigoEmpresaPendura & "' group by cod_cliente", TipoConexaoBancoDados.gw_penduras, "")

            Return dadosRetonroClientesVinculados.Rows.Count

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns the customer's entries in the store between two dates in id order, deleted rows
    ''' included. The customer must exist in the registry.
    ''' </summary>
    Async Function ConsulaExtratoClienteAsync(codigoClienteConsulta As Long, opcao As GwCadastro.OpcaoPesquisaCliente, dataInicial As Date, dataFinal As Date) As Task(Of DataTable)

        Try

            Me.Inicializar()

            Dim dadosRetorno As DataTable = New DataTable

            If licenca.Cliente.Count < 1 Then
                Await licenca.ObterDadosLicencaAsync()
            End If

            ' Each date is turned into text with a time appended and converted back to Date, which
            ' stretches the range from the first day's 00:00:00 to the last day's 23:59:59.
            dataInicial = dataInicial.Date & " 00:00:00"
            dataFinal = dataFinal.Date & " 23:59:59"

            ' The statement is read by the customer's code (the callers pass CODIGO); any other option returns the empty table.
            Select Case opcao

                Case GwCadastro.OpcaoPesquisaCliente.PENDURA, GwCadastro.OpcaoPesquisaCliente.CODIGO
                    cadastro.Cliente.CodigoCliente = codigoClienteConsulta
                    If Me.cadastro.Cliente.CarregaVariavelClienteAsyncrona(GwCadastro.OpcaoPesquisaCliente.CODIGO).GetAwaiter.GetResult <> True Then
                        Throw New Exception("Cliente não econtrado no cadastro!")
                    End If
                    If cadastro.Cliente.TipoPessoaEnum = GwCadastro.TipoPessoaEnum.JURIDICA Then
                        ' Both branches run the same query and block on the asynchronous call
                        ' instead of awaiting it.
                        dadosRetorno = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras where idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & codigoClienteConsulta & "' and datahora>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and datahora<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' order by id asc", TipoConexaoBancoDados.gw_penduras, "").GetAwaiter.GetResult
                    Else
                        dadosRetorno = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras where idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and cod_cliente='" & codigoClienteConsulta & "' and datahora>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and datahora<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' order by id asc", TipoConexaoBancoDados.gw_penduras, "").GetAwaiter.GetResult
                    End If
            End Select

            Return dadosRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
