Option Compare Text
Imports CytaRio
Partial Public Class cls_clientes

    ''' <summary>
    ''' Returns True when a row was found and loaded, and False when nothing matched or a required
    ''' code is zero or less. Any error is rethrown as a new Exception that carries only the
    ''' original message. Before calling, set the search field that matches opcaoConsulta:
    ''' _codigoCliente, _ifoodId, _cpfCnpj, or _dddPesquisa together with _telefonePesquisa.
    ''' </summary>
    Public Async Function CarregaVariavelClienteAsyncrona(ByVal opcaoConsulta As OpcaoPesquisaCliente) As Task(Of Boolean)
        Try

            Dim tabela As New Data.DataTable
            Dim dadosTelefones As New cls_cliente_telefone
            Dim contator As Integer
            _dtDadosCliente = Nothing
            _endereco = New List(Of cls_cliente_endereco)
            _telefone = New List(Of cls_cliente_telefone)
            ' Keeps only the first two characters of the search area code, so "0211" becomes "02".
            ' The TELEFONE query below uses this shortened value.
            _dddPesquisa = Mid(_dddPesquisa, 1, 2)
            ' Licence data is fetched only when none is loaded yet, and a failed fetch aborts the
            ' whole lookup.
            If licenca.Cliente.Count <= 0 Then
                If licenca.ObterDadosLicencaAsync.GetAwaiter().GetResult() = False Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If
            ' When no store is set (zero or negative), the store of the first licence customer is
            ' used.
            If Not _idLoja > 0 Then _idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                Throw New Exception("Não foi possível alterar os dados da empresa!")
            End If
            Select Case opcaoConsulta
                Case OpcaoPesquisaCliente.CODIGO_CLIENTE_GW
                    If _codigoCliente <= 0 Then Return False
                    ' The number is first matched against codigo_cliente and, if that returns no
                    ' row, retried against the table's id. This lets one code find a customer
                    ' either way.
                    tabela = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and codigo_cliente='" & _codigoCliente & "'").GetAwaiter().GetResult
                    If tabela.Rows.Count = 0 Then
                        tabela = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and id='" & _codigoCliente & "'").GetAwaiter().GetResult
                    End If
                Case OpcaoPesquisaCliente.CODIGO
                    If _codigoCliente <= 0 Then Return False
                    tabela = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and id='" & _codigoCliente & "'").GetAwaiter().GetResult
                Case OpcaoPesquisaCliente.IFOOD_ID
                    If _ifoodId = "" Then Throw New Exception("Código IFood não informado!")
                    ' Backslashes are doubled before single quotes are doubled for the quoted
                    ' MySQL literal. The cpf and phone searches escape their values the same way.
                    tabela = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and ifood_id='" & Replace(Replace(_ifoodId, "\", "\\"), "'", "''") & "'").GetAwaiter().GetResult
                Case OpcaoPesquisaCliente.NOME
                Case OpcaoPesquisaCliente.SOBRENOME
                Case OpcaoPesquisaCliente.NOME_COMPLETO
                ' RG uses the same branch as CPF, so it searches the cpf column with _cpfCnpj.
                Case OpcaoPesquisaCliente.CPF_CNPJ, OpcaoPesquisaCliente.RG
                    tabela = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and cpf='" & Replace(Replace(_cpfCnpj, "\", "\\"), "'", "''") & "'").GetAwaiter().GetResult
                Case OpcaoPesquisaCliente.TELEFONE
                    If _dddPesquisa = "" Then
                        Throw New Exception("Ddd não foi informado!")
                    End If
                    If _telefonePesquisa = "" Then
                        Throw New Exception("Telefone não foi informado!")
                    End If
                    tabela = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and dddfixo='" & Replace(Replace(_dddPesquisa, "\", "\\"), "'", "''") & "' and telefone='" & Replace(Replace(_telefonePesquisa, "\", "\\"), "'", "''") & "'").GetAwaiter().GetResult
                    ' When no customer has this number as the main phone, the additional contact
                    ' phones are searched. A positive id found there is then loaded by id through
                    ' the synchronous query helper.
                    If tabela.Rows.Count <= 0 Then
                        _codigoCliente = PesquisaClientePeloContatoTelefones(False, False)
                        If _codigoCliente > 0 Then
                            tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_clientes where excluido=0 and id='" & _codigoCliente & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                        End If
                    End If
                Case OpcaoPesquisaCliente.TODOS
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_clientes WHERE excluido=0", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                    ' Keeps the full table in _dtDadosCliente and adds a text column
                    ' cliente_desativado. A desativado value of 0 gives "NAO" and any other value
                    ' gives "SIM". The first row of the table then fills the fields below.
                    If tabela.Rows.Count > 0 Then
                        _dtDadosCliente = tabela
                        _dtDadosCliente.Columns.Add("cliente_desativado", GetType(String))
                        For contator = 0 To _dtDadosCliente.Rows.Count - 1
                            If _dtDadosCliente.Rows(contator).Item("desativado") = 0 Then
                                _dtDadosCliente.Rows(contator).Item("cliente_desativado") = "NAO"
                            Else
                                _dtDadosCliente.Rows(contator).Item("cliente_desativado") = "SIM"
                            End If
                        Next

                    End If

            End Select

            If tabela.Rows.Count > 0 Then
                If IsNothing(_dtDadosCliente) Then
                    _dtDadosCliente = tabela
                End If
                ' A regime text that matches neither case falls back to Simples Nacional, the same
                ' as the explicit case.
                Select Case tabela.Rows(0).Item("regime_empresa")
                    Case "SIMPLES NACIONAL"
                        _regimeEmpresa = GwEnum.Enuns.RegimeTributario.SimplesNacional
                    Case "REGIME NORMAL"
                        _regimeEmpresa = GwEnum.Enuns.RegimeTributario.tributacao_normal
                    Case Else
                        _regimeEmpresa = GwEnum.Enuns.RegimeTributario.SimplesNacional
                End Select
                _qtdPedidos = tabela.Rows(0).Item("qtd_pedidos")
                _ultimo_numero_pedido = tabela.Rows(0).Item("numero_pedido")
                ' A customer who has not ordered yet has no last-order dates (NULL): they read as no date.
                _datahora_ultimo_pedido = If(IsDBNull(tabela.Rows(0).Item("datahora_ultimo_pedido")), Nothing, tabela.Rows(0).Item("datahora_ultimo_pedido"))
                _data_ultimo_pedido = If(IsDBNull(tabela.Rows(0).Item("data_ultimo_pedido")), Nothing, tabela.Rows(0).Item("data_ultimo_pedido"))
                _codigoVendedor = tabela.Rows(0).Item("codigo_vendedor")
                _nomeVendedor = tabela.Rows(0).Item("nome_vendedor")
                _numeroIdentificacao = tabela.Rows(0).Item("numero_matricula")
                _revenda = tabela.Rows(0).Item("revenda")
                _diaVencimento = tabela.Rows(0).Item("dia_vencimento_revenda")
                _valorTaxaEntrega = tabela.Rows(0).Item("valortaxa")
                _clienteFidelidade = tabela.Rows(0).Item("cadastro_fidelidade")
                _desabilitado = tabela.Rows(0).Item("desativado")
                _codigoOperador = tabela.Rows(0).Item("codigo_operador")
                _nomeOperador = tabela.Rows(0).Item("nome_operador")
                _dataCadastro = tabela.Rows(0).Item("data_cadastro")
                _dataAlteracao = tabela.Rows(0).Item("data_alteracao")
                _motivoDesativado = tabela.Rows(0).Item("motivo_desativacao")
                _codigoCliente = tabela.Rows(0).Item("id")
                _codigoLicenca = tabela.Rows(0).Item("codigo_cliente")
                _identificacao = tabela.Rows(0).Item("numero_matricula")
                _identificacaoDependente = tabela.Rows(0).Item("numero_matricula_dependente")
                _ifoodId = tabela.Rows(0).Item("ifood_id")
                _sexo = ObtemSexoRetornoVariavel(tabela.Rows(0).Item("titulo"))
                ' The given name and family name are each cut to their first 99 characters.
                _nome = Mid(tabela.Rows(0).Item("nome"), 1, 99)
                _sobrenome = Mid(tabela.Rows(0).Item("sobrenome"), 1, 99)
                _nomeCompleto = tabela.Rows(0).Item("nome_completo")
                ' An empty nome_completo is rebuilt from the two names. The tipo_cliente choice
                ' below then overwrites it for FISICA (name plus surname) and JURIDICA (surname
                ' only), so the stored value survives only for other types.
                If tabela.Rows(0).Item("nome_completo") = "" Then
                    _nomeCompleto = _nome & " " & _sobrenome
                End If
                ' The indicador_ie column value selects the entry from IndicadorIeLista().
                _indicadorIE = IndicadorIeLista()(tabela.Rows(0).Item("indicador_ie"))
                _tipoCliente = tabela.Rows(0).Item("tipo_cliente") 'JURIDICA OU FISICA
                Select Case tabela.Rows(0).Item("tipo_cliente")
                    Case "FISICA"
                        _tipoPessoaEnum = TipoPessoaEnum.FISICA
                        _nomeCompleto = _nome & " " & _sobrenome
                    Case "JURIDICA"
                        _tipoPessoaEnum = TipoPessoaEnum.JURIDICA
                        _nomeCompleto = _sobrenome
                    Case Else
                        _tipoPessoaEnum = TipoPessoaEnum.FISICA
                End Select
                _caminhoFoto = tabela.Rows(0).Item("foto")
                If tabela.Rows(0).Item("data_aniversario") = "" Then
                    _aniversario = ""
                Else
                    _aniversario = tabela.Rows(0).Item("data_aniversario")
                End If
                _biometria = tabela.Rows(0).Item("biometria_caminho")
                ' Runs after _codigoCliente already holds this row's id. The active address fields
                ' that follow are read from the customer row itself.
                CarregaDadosEndereco()
                _enderecoAtivo = True
                _enderecoAtivoCep = tabela.Rows(0).Item("cep")
                _enderecoAtivoEndereco = tabela.Rows(0).Item("endereco")
                _enderecoAtivoNumero = tabela.Rows(0).Item("numero")
                _enderecoAtivoComplemento = tabela.Rows(0).Item("complemento")
                _enderecoAtivoReferencia = tabela.Rows(0).Item("referencia")
                _enderecoAtivoBairro = tabela.Rows(0).Item("bairro")
                _enderecoAtivoCidade = tabela.Rows(0).Item("cidade")
                _enderecoAtivoEstado = tabela.Rows(0).Item("estado")
                _enderecoAtivoUf = tabela.Rows(0).Item("uf")
                _enderecoAtivoLatitude = tabela.Rows(0).Item("lat")
                _enderecoAtivoLongitude = tabela.Rows(0).Item("lng")
                _enderecoAtivoDistancia = tabela.Rows(0).Item("distancia")
                _enderecoAtivoDistanciaTexto = tabela.Rows(0).Item("letras")
                _enderecoAtivoCodigoMunicipio = tabela.Rows(0).Item("letras")
                _dddAtivo = tabela.Rows(0).Item("dddfixo")
                _telefoneAtivo = tabela.Rows(0).Item("telefone")
                ' The row's main phone becomes the only active entry in _telefone. It also
                ' replaces the search area code and number, so a later TELEFONE search without
                ' changes finds this same customer.
                dadosTelefones.Ativo = True
                dadosTelefones.Ddd = tabela.Rows(0).Item("dddfixo")
                dadosTelefones.Telefone = tabela.Rows(0).Item("telefone")
                _nomeContato = tabela.Rows(0).Item("nome_contato")
                _dddPesquisa = tabela.Rows(0).Item("dddfixo")
                _telefonePesquisa = tabela.Rows(0).Item("telefone")
                _email = tabela.Rows(0).Item("email_contato")
                _emailEmpresa = tabela.Rows(0).Item("email")
                _redeSocial = tabela.Rows(0).Item("site_social_contato")
                _telefone.Add(dadosTelefones)
                _sexoCadastrados = tabela.Rows(0).Item("sexo")
                _ondeConheceu = tabela.Rows(0).Item("onde_conheceu")
                _limitePendura = tabela.Rows(0).Item("pendura_limite")
                _codigoEmpresaPendura = tabela.Rows(0).Item("id_empresa_convenio")
                _razaoSocialEmpresaPendura = tabela.Rows(0).Item("razao_social_convenio")
                _grupoPendura = tabela.Rows(0).Item("pendura_grupo")
                ' The group limit is reset and then looked up only when a group name and a
                ' positive agreement company are both set. For example, an empty group or company
                ' 0 leaves it at 0.
                _limiteGrupoPendura = 0
                If _grupoPendura <> "" And _codigoEmpresaPendura > 0 Then _limiteGrupoPendura = PenduraLimitePeloGrupoAsync(_codigoEmpresaPendura, _grupoPendura).GetAwaiter.GetResult
                _saldo = tabela.Rows(0).Item("saldo")
                _cpfCnpj = tabela.Rows(0).Item("cpf")
                Return True
            Else
                ' With no match, only the identity, names, credit limit and balance are cleared.
                ' The other fields keep whatever a previous load set, while the address and phone
                ' lists were already emptied at the start.
                _numeroIdentificacao = ""
                _codigoCliente = 0
                _nome = ""
                _sobrenome = ""
                _nomeCompleto = ""
                _limitePendura = 0.00
                _saldo = 0.00
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
