' Saves a store's customers to MySQL and serves the lists and lookups that the customer screens
' and the web export read. GravaCliente checks the license and the required names, and rejects an
' identification number held by another customer. When the code is unknown it inserts a bare
' gw_clientes row; it then writes every field in one update and hands phone, address and photo to
' their own saving methods. Almost every method works on fields shared across the partial class
' (_idLoja, _codigoCliente, _endereco, operator data), so these must be set before the call. Most
' queries are built as text with values passed through TextoSeguroSql, while
' CarregaDadosEnderecoAsync binds parameters instead.
Option Compare Text
Option Strict Off

Imports CytaRio

Partial Public Class cls_clientes

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a single-quoted MySQL
    ''' literal: d'agua becomes d''agua and a\b becomes a\\b. Nothing and empty text come back
    ''' unchanged, so the concatenation then puts nothing between the quotes.
    ''' </summary>
    Private Function TextoSeguroSql(valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the customer held in the fields and returns its id. That is the id given in
    ''' _codigoCliente when that row still exists, otherwise the id of the newly inserted row. Any
    ''' failure is rethrown as a new Exception carrying only the message, so callers lose the
    ''' original type and stack trace.
    ''' </summary>
    Public Function GravaCliente() As Integer
        Try
            Dim dtCliente As DataTable = New DataTable
            Dim codigoCliente As Integer = 0
            ' License data must load and then be switched to _idLoja, because the insert below
            ' reads the till number from licenca.Cliente(0).
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            'sempre verifica qual empresa esta dando acesso, para armazenar as preferencias da mesma em sua licença
            If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                Throw New Exception("Não foi possível alterar os dados da empresa!")
            End If

            ' An empty type counts as a person (FISICA), which needs only a name; JURIDICA also
            ' needs a surname, and any other type skips both checks.
            If _tipoCliente = "" Then _tipoCliente = "FISICA"
            'validacao
            If Me.ObterEnumTipoPessoa(_tipoCliente) = TipoPessoaEnum.FISICA Then
                If _nome = "" Then Throw New Exception("Nome não foi informado!")
            ElseIf Me.ObterEnumTipoPessoa(_tipoCliente) = TipoPessoaEnum.JURIDICA Then
                If _nome = "" Then Throw New Exception("Nome não foi informado!")
                If _sobrenome = "" Then Throw New Exception("Sobrenome não foi informado!")
            End If
            ' Names are stored upper case. The full name joins both with a space and keeps at most
            ' 99 characters, e.g. ANA and SILVA give ANA SILVA; with no surname it is the name
            ' alone.
            _nome = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(_nome, 99))
            _sobrenome = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(_sobrenome, 99))
            If _sobrenome <> "" Then
                _nomeCompleto = Mid(_nome & " " & _sobrenome, 1, 99)
            Else
                _nomeCompleto = _nome
            End If
            ' One transaction code ties together the insert and update log entries written during
            ' this save.
            _codigoTransacaoLog = log.GerarCodigoTransacao

            ' Stops the save with an exception when another non-deleted customer already holds
            ' this identification number; passing the current id excludes it, so re-saving the
            ' same customer passes.
            If Not String.IsNullOrEmpty(_numeroIdentificacao) Then
                Me.VerificaSeIndentificacaoEstaEmUso(_numeroIdentificacao, _codigoCliente)
            End If

            ' An id whose row no longer exists is reset to 0, which sends the save down the insert
            ' path instead of updating nothing.
            If _codigoCliente > 0 Then
                'verifica se o codigo do cliente  ainda existe dentro da base de dados, caso nao exista! deve entrar na insercao de cliente
                dtCliente = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_clientes where id='" & _codigoCliente & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If dtCliente.Rows.Count <= 0 Then
                    _codigoCliente = 0
                End If
            End If

            ' A valid date is rewritten in MySQL format; any other text is stored as given in both
            ' birthday columns.
            If IsDate(_aniversario) Then _aniversario = utilitarios.FormataDataMysql(CDate(_aniversario))

            'insere
            If _codigoCliente <= 0 Then
                'insere primeiro o cadastro simples
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_clientes (nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro) values ('" & TextoSeguroSql(_nome) & "','" & TextoSeguroSql(_sobrenome) & "','" & TextoSeguroSql(_nomeCompleto) & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & _idLoja & "','" & utilitarios.ObterDataHoraPadraoMysql & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' The new id is found again by name, surname, till number and store. Taking the
                ' highest id keeps an older customer with the same name from being picked; no row
                ' means the insert did not land, and the save stops.
                dtCliente = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_clientes where nome='" & TextoSeguroSql(_nome) & "' and sobrenome='" & TextoSeguroSql(_sobrenome) & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & _idLoja & "' order by id desc limit 0,1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If dtCliente.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar os dados do cliente!")
                Else
                    _codigoCliente = dtCliente.Rows(0).Item("id")
                    ' Only the insertion is logged here; the update below logs ALTERAR for new and
                    ' existing customers alike.
                    Me.GravarLog("O operador " & _nomeOperador & " inseriu no cadastro de clientes o cliente de código " & _codigoCliente & " e nome " & _nomeCompleto, OperacoesFormularioEnum.INSERIR, _codigoCliente, _codigoTransacaoLog)
                End If
            End If

            ' Every other field goes in one update shared by new and existing customers. Spaces
            ' are removed from the searched area code and phone, which fill both the landline and
            ' the mobile columns. The email column falls back to _emailEmpresa when _email is
            ' empty, booleans become 1 or 0, and pendente_exportacao=1 puts the row in what
            ' CarregaClientesGerenciadorWeb returns.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set dddfixo='" & TextoSeguroSql(_dddPesquisa.Replace(" ", "")) & "',telefone='" & TextoSeguroSql(_telefonePesquisa.Replace(" ", "")) & "',dddcel='" & TextoSeguroSql(_dddPesquisa.Replace(" ", "")) & "',celular='" & TextoSeguroSql(_telefonePesquisa.Replace(" ", "")) & "',titulo='" & Me.ObtemSexoTexo & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSeguroSql(_nomeOperador) & "',data_alteracao='" & utilitarios.ObterDataHoraPadraoMysql() & "',cpf='" & TextoSeguroSql(_cpfCnpj) & "',data_aniversario='" & TextoSeguroSql(_aniversario) & "',data_aniversarionew='" & TextoSeguroSql(_aniversario) & "',foto='" & TextoSeguroSql(_caminhoFoto) & "',tipo_cliente='" & TextoSeguroSql(_tipoCliente) & "',biometria_caminho='" & TextoSeguroSql(_biometria) & "',ifood_id='" & TextoSeguroSql(_ifoodId) & "',valortaxa='" & utilitarios.FormataMoedaMysql(_valorTaxaEntrega, 2, True) & "',email_contato='" & TextoSeguroSql(_email) & "',site_social_contato='" & TextoSeguroSql(_redeSocial) & "',id_empresa_convenio='" & _codigoEmpresaPendura & "',razao_social_convenio='" & TextoSeguroSql(_razaoSocialEmpresaPendura) & "',pendura_limite='" & utilitarios.FormataMoedaMysql(_limitePendura, 2, True) & "',pendura_grupo='" & TextoSeguroSql(_grupoPendura) & "',pendente_exportacao=1,nome='" & TextoSeguroSql(_nome) & "',sobrenome='" & TextoSeguroSql(_sobrenome) & "',nome_completo='" & TextoSeguroSql(_nomeCompleto) & "',email='" & TextoSeguroSql(If(String.IsNullOrEmpty(_email), _emailEmpresa, _email)) & "',codigo_cliente='" & _codigoClienteProvedor & "',numero_matricula='" & TextoSeguroSql(Me.NumeroIdentificacao) & "', desativado=" & If(_desabilitado, 1, 0) & ", cadastro_fidelidade=" & If(_clienteFidelidade, 1, 0) & ", sexo='" & TextoSeguroSql(_sexoCadastrados.ToString) & "', onde_conheceu='" & TextoSeguroSql(_ondeConheceu.ToString) & "' where id='" & _codigoCliente & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Me.GravarLog("O operador " & _nomeOperador & " alterou o cadastro de clientes para o cliente de código " & _codigoCliente & " e nome " & _nomeCompleto, OperacoesFormularioEnum.ALTERAR, _codigoCliente, _codigoTransacaoLog)
            'valida telefone
            If _dddPesquisa <> "" And TelefonePesquisa <> "" Then
                ' The phone search may leave another value in _codigoCliente, so the saved id is
                ' kept here and restored afterwards; this keeps the return value tied to the
                ' customer just saved.
                Dim codClienteOriginal As Long = _codigoCliente
                codigoCliente = PesquisaClientePeloContatoTelefones(True, True)
                ' Zero or less means no contact matched, and only then is the phone written as a
                ' new contact.
                If codigoCliente <= 0 Then
                    'tenta gravar contato telefonico caso nao exista
                    GravaContatoTelefonico()
                End If
                _codigoCliente = codClienteOriginal
            End If

            'grava cadastro de endereco 
            If _endereco.Count > 0 Then
                If _endereco.Count > 0 Then
                    ' Only the first address is checked: it must have both street and number
                    ' before the whole list goes to GravaEndereco.
                    If _endereco.Item(0).Endereco <> "" And _endereco.Item(0).Numero <> "" Then
                        Me.GravaEndereco(_endereco)
                    End If
                End If
            End If

            ' By this point the update has already written the path into the foto column;
            ' GravaFotoCliente runs only when a path is set.
            If _caminhoFoto <> "" Then
                GravaFotoCliente()
            End If

            ' Cleared on success so later logs of this instance are not grouped under this save.
            _codigoTransacaoLog = 0 'zera codigo da transacao de log
            Return _codigoCliente
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Throws when a non-deleted customer other than codigoClienteConsulta holds this
    ''' identification number, naming that customer's id and full name. With a code of 0 any holder
    ''' counts, and an empty number returns without a query.
    ''' </summary>
    Public Sub VerificaSeIndentificacaoEstaEmUso(numero As String, codigoClienteConsulta As Long)
        Try
            Dim dtCliente As DataTable = New DataTable
            Dim extraWhere As String = ""
            If String.IsNullOrEmpty(numero) Then
                Exit Sub
            End If
            If codigoClienteConsulta > 0 Then
                extraWhere = " and id<>'" & codigoClienteConsulta & "'"
            End If
            dtCliente = utilitarios.RealizaConecaoMysqlDataTable("select id,nome_completo from gw_clientes where excluido=0 and numero_matricula='" & TextoSeguroSql(numero) & "'" & extraWhere, TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtCliente.Rows.Count > 0 Then
                Throw New Exception("Indentificação já vinculada ao cadastro código: " & dtCliente.Rows(0).Item("id") & "' nome: " & dtCliente.Rows(0).Item("nome_completo"))
            End If
        Catch ex As Exception
            ' Throw alone keeps the original exception and its stack trace.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Blocks the caller until the asynchronous load finishes and returns its result; on failure
    ''' only the message survives.
    ''' </summary>
    Public Function CarregaVariavelCliente(Optional opcaoConsulta As OpcaoPesquisaCliente = OpcaoPesquisaCliente.CODIGO) As Boolean
        Try
            Return Me.CarregaVariavelClienteAsyncrona(opcaoConsulta).GetAwaiter.GetResult
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps back to the enum the combo texts of PreencheComboSexo (with or without their trailing
    ''' comma) and the words MASCULINO and FEMININO. Option Compare Text makes the match
    ''' case-insensitive, so masculino also matches; any unknown text, empty included, gives
    ''' MASCULINO.
    ''' </summary>
    Public Function ObtemSexoRetornoVariavel(texto As String) As SexoCliente
        Try
            Select Case texto
                Case "Sr(o),", "MASCULINO", "Sr(o)"
                    Return SexoCliente.MASCULINO
                Case "Sr(a),", "FEMININO", "Sr(a)"
                    Return SexoCliente.FEMININO
                Case Else
                    Return SexoCliente.MASCULINO
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gives the word that GravaCliente stores in the titulo column.
    ''' </summary>
    Public Function ObtemSexoTexo() As String
        Try
            Select Case _sexo
                Case SexoCliente.FEMININO
                    Return "FEMININO"
                Case SexoCliente.MASCULINO
                    Return "MASCULINO"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The values are the texts ObtemSexoRetornoVariavel reads back, so changing one here means
    ''' changing that Select Case too.
    ''' </summary>
    Public Function PreencheComboSexo() As Dictionary(Of SexoCliente, String)
        Try
            Dim d As Dictionary(Of SexoCliente, String) = New Dictionary(Of SexoCliente, String)
            d.Add(SexoCliente.MASCULINO, "Sr(o),")
            d.Add(SexoCliente.FEMININO, "Sr(a),")
            Return d
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The 27 state codes in a fixed order; a new list is built on each call.
    ''' </summary>
    Public Function ObtemListaEstados() As List(Of String)
        Try
            Dim listaEstados As List(Of String) = New List(Of String)
            listaEstados.Add("AC")
            listaEstados.Add("AL")
            listaEstados.Add("AP")
            listaEstados.Add("AM")
            listaEstados.Add("BA")
            listaEstados.Add("CE")
            listaEstados.Add("DF")
            listaEstados.Add("ES")
            listaEstados.Add("GO")
            listaEstados.Add("MA")
            listaEstados.Add("MT")
            listaEstados.Add("MS")
            listaEstados.Add("MG")
            listaEstados.Add("PA")
            listaEstados.Add("PB")
            listaEstados.Add("PR")
            listaEstados.Add("PE")
            listaEstados.Add("PI")
            listaEstados.Add("RJ")
            listaEstados.Add("RN")
            listaEstados.Add("RS")
            listaEstados.Add("RO")
            listaEstados.Add("RR")
            listaEstados.Add("SC")
            listaEstados.Add("SP")
            listaEstados.Add("SE")
            listaEstados.Add("TO")
            Return listaEstados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Starts with an empty key and value so a combo can show no choice. By default the key is the
    ''' code (1, 2 or 9) and the value its text; listaInvertida swaps them so a selected text looks
    ''' up its code.
    ''' </summary>
    Public Function IndicadorIeLista(Optional listaInvertida As Boolean = False) As Dictionary(Of String, String)
        Try
            Dim listaInformacaoInscricaoEstadual As Dictionary(Of String, String) = New Dictionary(Of String, String)
            listaInformacaoInscricaoEstadual.Add("", "")
            If listaInvertida Then
                listaInformacaoInscricaoEstadual.Add("1-Contribuinte ICMS", "1")
                listaInformacaoInscricaoEstadual.Add("2-Contribuinte isento de inscrição no cadastro de contribuintes do ICMS", "2")
                listaInformacaoInscricaoEstadual.Add("9-Não contribuinte, que pode ou não possuir Inscrição Estadual no cadastro de contribuinte do ICMS", "9")
            Else
                listaInformacaoInscricaoEstadual.Add("1", "1-Contribuinte ICMS")
                listaInformacaoInscricaoEstadual.Add("2", "2-Contribuinte isento de inscrição no cadastro de contribuintes do ICMS")
                listaInformacaoInscricaoEstadual.Add("9", "9-Não contribuinte, que pode ou não possuir Inscrição Estadual no cadastro de contribuinte do ICMS")
            End If
            Return listaInformacaoInscricaoEstadual
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Address rows of _idLoja still flagged pendente_exportacao=1, oldest first, with the table
    ''' named after its source table as the other export loads do.
    ''' </summary>
    Public Function CarregaClientesEnderecosGerenciadorWeb() As DataTable
        Try
            Dim dt As DataTable = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_clientes_endereco WHERE idloja='" & _idLoja & "' AND pendente_exportacao=1 order by id asc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            dt.TableName = "gw_clientes_endereco"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same export rule for the contacts of the store: pending rows only, ascending id.
    ''' </summary>
    Public Function CarregaClientesContatosGerenciadorWeb() As DataTable
        Try
            Dim dt As DataTable = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_contatos_gerais WHERE idloja='" & _idLoja & "' AND pendente_exportacao=1 order by id asc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            dt.TableName = "gw_contatos_gerais"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Options the store registered for the sex field, deleted ones left out; the value is repeated
    ''' as info next to the sexo column, and the where-they-heard-of-us list below follows the same
    ''' shape.
    ''' </summary>
    Public Function CarregaSexoCadastrado() As DataTable
        Try
            Dim dt As DataTable = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id, sexo, sexo as info, nome_operador FROM gw_cadastro_sexo WHERE idloja='" & _idLoja & "' AND excluido=0 order by id asc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaOndeConheceuCadastrado() As DataTable
        Try
            Dim dt As DataTable = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,onde_conheceu, onde_conheceu as info, nome_operador FROM gw_cadastro_onde_conheceu WHERE idloja='" & _idLoja & "' AND excluido=0 order by id asc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets _idLoja as a side effect, so later calls on this instance use that store; unlike the
    ''' other loads, a store id of 0 or less is not rejected.
    ''' </summary>
    Public Function GetAllClientes(idlojaCliente As Long) As DataTable
        Try
            _idLoja = idlojaCliente
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_clientes WHERE idloja='" & _idLoja & "' and excluido=0 order by id desc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' At most 500 pending customer rows per call, oldest first. codigo_cliente is overwritten with
    ''' the row id in the returned table only; the database column keeps its value.
    ''' </summary>
    Public Function CarregaClientesGerenciadorWeb() As DataTable
        Try
            Dim dt As DataTable = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_clientes WHERE idloja='" & _idLoja & "' AND pendente_exportacao=1 order by id asc limit 0,500", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            For Each row As DataRow In dt.Rows
                row("codigo_cliente") = row("id")
            Next
            dt.TableName = "gw_clientes"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A contact belongs to a customer when codigo_setor holds the customer's id and
    ''' descricao_setor is CLIENTES.
    ''' </summary>
    Public Function CarregaContatosDoClientePeloCodigo() As DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoCliente < 0 Then Throw New Exception("Código do cliente não informado!")

            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_contatos_gerais WHERE idloja='" & _idLoja & "' AND codigo_setor='" & _codigoCliente & "' AND descricao_setor='CLIENTES' AND excluido=0", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: the contact stays in the table with excluido=1, stamped with operator and time
    ''' and flagged for export. Returns False when the id does not exist in this store; operator
    ''' code and name are required first.
    ''' </summary>
    Public Function ExcluirContato() As Boolean
        Try
            Dim dt As DataTable = New DataTable
            If _codigoContato <= 0 Then Throw New Exception("Id do contato não informado!")
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _nomeOperador = "" Then Throw New Exception("Nome do operador logado não foi informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não foi informado!")

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_gerais WHERE idloja='" & _idLoja & "' AND id='" & _codigoContato & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET excluido=1,nome_operador='" & TextoSeguroSql(_nomeOperador) & "',codigo_operador='" & _codigoOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE idloja='" & _idLoja & "' AND id='" & _codigoContato & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the codigo_setor of each non-deleted contact whose phone equals the criterion
    ''' exactly, one entry per matching contact, so an id can appear more than once. Returns an
    ''' empty list when nothing matches; only the CLIENTES sector adds a sector filter.
    ''' </summary>
    Public Function ObterCodigoDoClienteNosContatosGeraisParaPesquisas(opcaoPesquisa As OpcaoPesquisaCliente, criterioPesquisa As String, Optional setorCadastro As SetorCadadstroContatoTelefonicoEnum = SetorCadadstroContatoTelefonicoEnum.CLIENTES) As List(Of Integer)
        Try
            Dim dt As DataTable = New DataTable
            Dim codigosSetor As List(Of Integer) = New List(Of Integer)
            Dim wherePesquisa As String = ""
            Dim extraWherePorSetor As String = ""

            Select Case setorCadastro
                Case SetorCadadstroContatoTelefonicoEnum.CLIENTES
                    extraWherePorSetor = " and descricao_setor='CLIENTES'"
            End Select

            Select Case opcaoPesquisa
                Case OpcaoPesquisaCliente.TELEFONE
                    wherePesquisa = " WHERE telefone='" & TextoSeguroSql(criterioPesquisa) & "' AND excluido=0" & extraWherePorSetor
            End Select

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT codigo_setor FROM gw_contatos_gerais" & wherePesquisa, TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    codigosSetor.Add(dt.Rows(i).Item("codigo_setor"))
                Next
            End If
            Return codigosSetor
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Flips desativado: 1 becomes 0 and any other value becomes 1. Returns False when the customer
    ''' does not exist or is deleted.
    ''' </summary>
    Public Function DesativaAtivaCliente() As Boolean
        Try
            Dim dt As DataTable = New DataTable
            If _codigoCliente <= 0 Then Throw New Exception("Código do cliente não informado!")

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT desativado FROM gw_clientes WHERE id='" & _codigoCliente & "' AND excluido=0", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET desativado='" & IIf(dt.Rows(0).Item("desativado") = 1, 0, 1) & "' WHERE id='" & _codigoCliente & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The addresses (gw_clientes_endereco) of CodigoCliente in IdLoja, the active one first; with
    ''' somenteAtivos only the active one. The same rows fill the Endereco list.
    ''' </summary>
    Public Function CarregaDadosEnderecoAsync(Optional somenteAtivos As Boolean = False) As Task(Of DataTable)
        ' Id and store are read into parameters here, on the calling thread, so later changes to
        ' those fields do not alter a query already started. _endereco is replaced only when the
        ' task runs, so read Endereco after the result is awaited.
        Dim sql As String = "SELECT * FROM gw_clientes_endereco WHERE codigo_cliente=@cliente AND idloja=@loja AND excluido=0" &
                            If(somenteAtivos, " AND ativo=1", "") & " ORDER BY ativo DESC, id ASC"
        Dim parametros As New List(Of MySql.Data.MySqlClient.MySqlParameter) From {
            New MySql.Data.MySqlClient.MySqlParameter("@cliente", _codigoCliente),
            New MySql.Data.MySqlClient.MySqlParameter("@loja", _idLoja)}
        Return Task.Run(Function()
                            Dim tabela As DataTable = utilitarios.ExecutaConsulta(sql, parametros, "", "evrafen")
                            _endereco = ListaEnderecos(tabela)
                            Return tabela
                        End Function)
    End Function

    ''' <summary>
    ''' Synchronous wrapper: blocks until the address load ends, and replaces _endereco just as the
    ''' async version does.
    ''' </summary>
    Public Function CarregaDadosEndereco(Optional somenteAtivos As Boolean = False) As DataTable
        Try
            Return Me.CarregaDadosEnderecoAsync(somenteAtivos).GetAwaiter.GetResult
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the address at _endereco(0), so that list must already hold the intended address,
    ''' e.g. the active one CarregaDadosEndereco puts first. The row is kept with excluido=1 and
    ''' flagged for export; an id missing from this store throws.
    ''' </summary>
    Public Function ExcluirEndereco() As Boolean
        Try
            Dim dt As DataTable = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _nomeOperador = "" Then Throw New Exception("Nome do operador logado não informado!")
            If _codigoCliente <= 0 Then Throw New Exception("Código do cliente não informado!")

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_clientes_endereco WHERE id='" & _endereco.Item(0).IdEndereco & "' AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes_endereco SET excluido=1,codigo_operador='" & _codigoOperador & "',nome_operador='" & TextoSeguroSql(_nomeOperador) & "',idLoja='" & _idLoja & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE id='" & _endereco.Item(0).IdEndereco & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' Logged against the address id, outside any save transaction (code 0).
                Me.GravarLog("O operador " & _nomeOperador & " excluiu o cadastro de endereco do cliente " & _nomeCompleto & " de codigo " & _codigoCliente, OperacoesFormularioEnum.EXCLUIR, _endereco.Item(0).IdEndereco, 0)
                Return True
            Else
                Throw New Exception("Não foi possível obter id do registro! Operação cancelada.")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
