' Stores a client's phone contact, photo, blocked state, balance and dependent links in the MySQL
' tables gw_contatos_gerais and gw_clientes, building SQL text from the class's private fields.
' Most write methods read shared state such as _codigoCliente, _idLoja, _codigoOperador and
' _nomeOperador, so those fields must be set before the call. GravaContatoTelefonico finds the
' contact row, inserts it when missing, fills it in, copies the data onto the client row, and logs
' each step through GravarLog. Text values pass through EscapaValorSql before they are placed
' between single quotes. The synchronous search methods block on their async counterparts and
' rethrow any error with only its message.
Option Compare Text
Imports System.IO
Imports System.Data.OleDb
Imports System.Data
Imports System.Math

Partial Public Class cls_clientes
	''' <summary>
	''' Doubles each backslash and each single quote so the value can sit inside a quoted SQL
	''' literal, for example O'Brien becomes O''Brien and C:\x becomes C:\\x; Nothing becomes an
	''' empty string.
	''' </summary>
	Private Function EscapaValorSql(ByVal valor As String) As String
		If valor Is Nothing Then Return ""
		Return valor.Replace("\", "\\").Replace("'", "''")
	End Function
	''' <summary>
	''' Uses the current fields _codigoCliente, _idLoja, _dddPesquisa, _telefonePesquisa and the
	''' contact fields, which carregaVariaveisContatoPeloIdTabelaContatosGerais can fill from an
	''' existing row.
	''' </summary>
	Public Sub GravaContatoTelefonico()
		Try
			Dim idRegistroContato As Integer = 0
			Dim dt As New DataTable
			Dim codCliente As Long
			codCliente = _codigoCliente
			' The license data must be loaded before the insert, which reads the store and
			' register number from licenca.Cliente(0).
			If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter os dados da licença!")
			If Not licenca.AlteraDadosEmpresa(_idLoja) Then Throw New Exception("Não foi possível alterar os dados da empresa!")
			' A result of zero or less means no contact row matched, so a minimal row is created
			' first.
			idRegistroContato = PesquisaClientePeloContatoTelefones(True, True)
			If idRegistroContato <= 0 Then
				' Only the key columns are inserted here: the sector is fixed to CLIENTES and
				' codigo_setor holds the client code. The remaining columns are filled by the
				' update below.
				utilitarios.RealizaConecaoMysqlDataTable("insert into gw_contatos_gerais (numero_caixa,idloja,codigo_setor,descricao_setor,ddd,telefone) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & _codigoCliente & "','CLIENTES','" & EscapaValorSql(_dddPesquisa) & "','" & EscapaValorSql(_telefonePesquisa) & "')", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
				' The insert returns no id, so the same search runs again to find the new row's
				' id.
				idRegistroContato = PesquisaClientePeloContatoTelefones(True, True)
				If idRegistroContato <= 0 Then Throw New Exception("Não foi possível selecionar os dados do contato!")
				GravarLog("O operador " & _nomeOperador & " inseriu o cadastro de contato para o cliente " & _nomeCompleto & " de codigo " & _codigoCliente, OperacoesFormularioEnum.INSERIR, idRegistroContato, _codigoTransacaoLog)
			End If
			' Runs for both new and existing rows and flags the row with pendente_exportacao=1.
			utilitarios.RealizaConecaoMysqlDataTable("update gw_contatos_gerais set datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & EscapaValorSql(_nomeOperador) & "',ramal='" & EscapaValorSql(_ramalContato) & "',email='" & EscapaValorSql(_email) & "',rede_social='" & EscapaValorSql(_redeSocial) & "',tipo_contato='" & EscapaValorSql(_tipoContato) & "',nome_contato='" & EscapaValorSql(_nomeContato) & "',pendente_exportacao=1 where id='" & idRegistroContato & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			GravarLog("O operador " & _nomeOperador & " alterou o cadastro de contato para o cliente " & _nomeCompleto & " de codigo " & _codigoCliente, OperacoesFormularioEnum.INSERIR, idRegistroContato, _codigoTransacaoLog)
			' Copies the contact onto the client row, overwriting both the contact phone columns
			' and the client's main dddfixo and telefone with the same values.
			utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET nome_contato='" & EscapaValorSql(_nomeContato) & "',dddfixo_contato='" & EscapaValorSql(_dddPesquisa) & "',tel_fixo_contato='" & EscapaValorSql(_telefonePesquisa) & "',ramal_fixo_contato='" & EscapaValorSql(_ramalContato) & "',email_contato='" & EscapaValorSql(_email) & "',site_social_contato='" & EscapaValorSql(_redeSocial) & "',dddfixo='" & EscapaValorSql(_dddPesquisa) & "',telefone='" & EscapaValorSql(_telefonePesquisa) & "' WHERE id='" & _codigoCliente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
		Catch ex As Exception
			' Wraps the error in a plain Exception with the same message, so the original
			' exception type and stack trace are not carried up.
			Throw New Exception(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Photos are expected under the startup folder as TempImg\&lt;client code&gt;&lt;store
	''' id&gt;.jpg, for example client 15 in store 2 gives 152.jpg. A missing file ends the method
	''' without error.
	''' </summary>
	Private Sub GravaFotoCliente()
		Try
			Dim pathFoto As String = Application.StartupPath & "\TempImg\" & _codigoCliente & _idLoja & ".jpg"
			If Not File.Exists(pathFoto) Then Exit Sub
			' The parent folder is created before its Fotos subfolder, and only then is the file
			' sent.
			utilitarios.CriaDiretorioServidorPastaRaizGwFuncoes("Clientes")
			utilitarios.CriaDiretorioServidorPastaRaizGwFuncoes("Clientes\Fotos")
			utilitarios.SalvaArquivoParaServidor("Clientes\Fotos\", pathFoto)
		Catch ex As Exception
			Throw New Exception(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Fills the shared log object on every call, so values from an earlier call are always
	''' replaced. The reference id and transaction code default to 0 when omitted.
	''' </summary>
	Private Sub GravarLog(ByVal descricaoLog As String, ByVal operacao As OperacoesFormularioEnum, Optional CodigoReferencia As Integer = 0, Optional ByVal codigoTransacao As Integer = 0)
		Try
			log.Idloja = _idLoja
			log.CodigoOperador = _codigoOperador
			log.NomeOperador = _nomeOperador
			log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_CLIENTES
			log.Acao = operacao
			log.DescricaoOperacao = descricaoLog
			log.CodigoReferencia = CodigoReferencia
			log.GravaLogSistema(codigoTransacao)
		Catch ex As Exception
		Throw New Exception(ex.Message)
		End Try
	End Sub
	Public Sub carregaVariaveisContatoPeloIdTabelaContatosGerais(Id As Integer)
		Try
			' Ids of zero or less are rejected before any query runs.
			If Id <= 0 Then Throw New Exception("Não foi possível obter o Id do registro!")
			Dim dtContatoSelecionado As New DataTable
			dtContatoSelecionado = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_contatos_gerais WHERE id='" & Id & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			' When no row matches, the contact fields keep whatever values they held before.
			If dtContatoSelecionado.Rows.Count > 0 Then
				_tipoContato = dtContatoSelecionado.Rows(0).Item("tipo_contato").ToString
				_nomeContato = dtContatoSelecionado.Rows(0).Item("nome_contato").ToString
				' These three columns are read with ToString, so a NULL in ddd, telefone or
				' ramal becomes an empty string.
				_dddPesquisa = dtContatoSelecionado.Rows(0).Item("ddd").ToString
				_telefonePesquisa = dtContatoSelecionado.Rows(0).Item("telefone").ToString
				_ramalContato = dtContatoSelecionado.Rows(0).Item("ramal").ToString
				_email = dtContatoSelecionado.Rows(0).Item("email").ToString
				_redeSocial = dtContatoSelecionado.Rows(0).Item("rede_social").ToString
			End If
		Catch ex As Exception
			Throw New Exception(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Applies the same flag, operator and reason in up to three updates: by client id, then by
	''' active phone, then by CPF/CNPJ.
	''' </summary>
	Public Sub BloquearDesbloquearCliente(bloquear As Boolean, motivo As String)
		Try
			If Not licenca.ObterDadosLicenca Then Throw New Exception("Dados da licença não informado!")
			If _codigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")
			If _codigoOperador <= 0 Then Throw New Exception("Necessário informar o codigo do operador!")
			' This check reads the NomeOperador property, while the update below writes
			' _nomeOperador.
			If NomeOperador = "" Then Throw New Exception("Necessário informar o nome do operador!")
			' IIf turns the flag into the text 1 to block or 0 to unblock.
			utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set desativado='" & IIf(bloquear, "1", "0") & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & EscapaValorSql(_nomeOperador) & "',data_alteracao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_desativacao='" & EscapaValorSql(motivo) & "' where id='" & _codigoCliente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			If _telefoneAtivo <> "" Then
				' Matches on telefone alone, so every client row that shares this phone number
				' gets the same state, whatever its store.
				utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set desativado='" & IIf(bloquear, "1", "0") & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & EscapaValorSql(_nomeOperador) & "',data_alteracao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_desativacao='" & EscapaValorSql(motivo) & "' where telefone='" & EscapaValorSql(_telefoneAtivo) & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			End If
			If _cpfCnpj <> "" Then
				' Skipped when _cpfCnpj is empty. Otherwise every row with the same cpf value is
				' changed.
				utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set desativado='" & IIf(bloquear, "1", "0") & "',codigo_operador='" & _codigoOperador & "',nome_operador='" & EscapaValorSql(_nomeOperador) & "',data_alteracao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_desativacao='" & EscapaValorSql(motivo) & "' where cpf='" & EscapaValorSql(_cpfCnpj) & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			End If
		Catch ex As Exception
			Throw New Exception(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Maps each model property to a column of the same name, then lets MontaQueryModelGravacao
	''' build the statement from model.id and that map.
	''' </summary>
	Public Sub GravarContatosGeraisModel(model As GwOffice.Models.gw_contatos_gerais)


		Try
			Dim qry As String = ""
			Dim dtCadastro As New Dictionary(Of String, Object)
			Dim dt As New DataTable


			dtCadastro.Add("codigo_operador", model.codigo_operador)
			dtCadastro.Add("codigo_setor", model.codigo_setor)
			dtCadastro.Add("conexao", model.conexao)
			' The date is formatted for MySQL before it goes into the map, while the other values
			' are passed as they are.
			dtCadastro.Add("datahora", utilitarios.FormataDataHoraMysql(model.datahora))
			dtCadastro.Add("ddd", model.ddd)
			dtCadastro.Add("descricao_setor", model.descricao_setor)
			dtCadastro.Add("email", model.email)
			dtCadastro.Add("email_porta", model.email_porta)
			dtCadastro.Add("email_requer_autenticacao", model.email_requer_autenticacao)
			dtCadastro.Add("email_senha", model.email_senha)
			dtCadastro.Add("email_smtp", model.email_smtp)
			dtCadastro.Add("excluido", model.excluido)
			dtCadastro.Add("idloja", model.idloja)
			dtCadastro.Add("nome_contato", model.nome_contato)
			dtCadastro.Add("nome_operador", model.nome_operador)
			dtCadastro.Add("numero_caixa", model.numero_caixa)
			dtCadastro.Add("pendente_exportacao", model.pendente_exportacao)
			dtCadastro.Add("ramal", model.ramal)
			dtCadastro.Add("rede_social", model.rede_social)
			dtCadastro.Add("setor_empresa", model.setor_empresa)
			dtCadastro.Add("telefone", model.telefone)
			dtCadastro.Add("tipo_contato", model.tipo_contato)
			qry = utilitarios.MontaQueryModelGravacao(model.id, dtCadastro, "gw_contatos_gerais")
			utilitarios.RealizaConecaoMysqlDataTable(qry, CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
		Catch ex As Exception
			' Throw ex rethrows the same exception but resets its stack trace to this point.
			Throw ex
		End Try
	End Sub
	Public Sub SetCodigoMasterNoDependente(idLoja As Integer, codigoMaster As Integer, codigoDependente As Integer)
		Try
			If idLoja <= 0 Then Throw New Exception("id da loja inválido!")
			If codigoMaster <= 0 Then Throw New Exception("Código Master inválido!")
			If codigoDependente <= 0 Then Throw New Exception("Código Dependente inválido!")
			' Only a dependent that is not deleted and belongs to the given store is linked. An id
			' that matches nothing changes no rows and raises no error.
			utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set codigo_master='" & codigoMaster & "' where excluido=0 and idloja='" & idLoja & "' and id='" & codigoDependente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
		Catch ex As Exception
			Throw ex
		End Try
	End Sub
	Public Function GetVinculados(idLoja As Integer, codigoMaster As Integer) As List(Of GwOffice.Models.gw_clientes)
		Try
			Dim ret As New List(Of GwOffice.Models.gw_clientes)
			Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_clientes where excluido=0 and idloja='" & idLoja & "' and codigo_master='" & codigoMaster & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			' Converts the rows into models by serializing the DataTable to JSON and reading it
			' back, so columns map to properties by name. No rows gives an empty list.
			ret = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of GwOffice.Models.gw_clientes))(Newtonsoft.Json.JsonConvert.SerializeObject(dt, Newtonsoft.Json.Formatting.Indented))
			Return ret
		Catch ex As Exception
			Throw ex
		End Try
	End Function
	Public Function GetCodigoDependente(idLoja As Integer, codigoMaster As Integer, nomeDependente As String) As Integer
		Try
			' The name has its accents removed and is escaped before it is compared with
			' nome_completo.
			Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id From gw_clientes where excluido=0 and idloja='" & idLoja & "' and nome_completo='" & EscapaValorSql(utilitarios.RemoveAcentuacao(nomeDependente, False)) & "' and codigo_master='" & codigoMaster & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			' Zero signals that no dependent was found. When several rows match, the first one
			' returned is used.
			If dt.Rows.Count = 0 Then Return 0
			Return CInt(dt.Rows(0).Item("id"))
		Catch ex As Exception
			Throw ex
		End Try
	End Function
	''' <summary>
	''' CARREGA CONTATO DA LISTA DE CLIENTES PARA VINCULAR OS CONTATOS DE MANUTENCAO
	''' </summary>
	Public Function CarregaContatoManutencao(codigoClienteMan As Long) As List(Of GwOffice.Models.gw_contatos_gerais)
		Try
			Dim dtContatos As DataTable
			Dim listaRet As New List(Of GwOffice.Models.gw_contatos_gerais)
			' Only contacts of type FINANCEIRO GW for the given client in the current store, with
			' excluido=0, are returned.
			dtContatos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_contatos_gerais WHERE idloja='" & Me.IdLoja & "' AND codigo_setor='" & codigoClienteMan & "' AND descricao_setor='CLIENTES' AND excluido=0 and tipo_contato='FINANCEIRO GW'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			If dtContatos.Rows.Count = 0 Then
				' With no such contact, the client record is used instead. This overwrites
				' _codigoCliente and the fields loaded by CarregaVariavelCliente.
				_codigoCliente = codigoClienteMan
				If Not Me.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then Throw New Exception("Cliente não encontrado no cadastro código: " & codigoClienteMan)
				' The fallback list always has exactly one entry, built from the client's contact
				' name and company email.
				listaRet.Add(New GwOffice.Models.gw_contatos_gerais With {.nome_contato = Me.NomeContato, .email = Me.EmailEmpresa})
				Return listaRet
			End If
			' Only the contact name and email of each row are copied.
			For a As Long = 0 To dtContatos.Rows.Count - 1
				listaRet.Add(New GwOffice.Models.gw_contatos_gerais With {.nome_contato = dtContatos.Rows(a).Item("nome_contato").ToString, .email = dtContatos.Rows(a).Item("email").ToString})
			Next
			Return listaRet
		Catch ex As Exception
			Throw ex
		End Try

	End Function
	''' <summary>
	''' Replaces the stored balance with saldoAtual instead of adding to it. The method returns True
	''' on success and throws on any failure, so it never returns False.
	''' </summary>
	Public Function EditaSaldoCliente(ByVal codigoOperador As Integer, ByVal nomeCompletoOPerador As String, ByVal saldoAtual As Double) As Boolean
		Try
			If Not licenca.ObterDadosLicenca Then Throw New Exception("Dados da licença não foram encontrados!")
			If _codigoCliente <= 0 Then Throw New Exception("Não foi informado o código do cliente,operação cancelada!")
			' The store id is taken from the license, replacing any earlier value of _idLoja.
			_idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
			' Loading the client first confirms that the code exists before the balance is
			' written.
			If Not CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then Throw New Exception("Não foi possível selecionar os dados do cliente no cadastro segue o código: " & _codigoCliente)
			utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set saldo='" & utilitarios.FormataMoedaMysql(saldoAtual) & "',data_alteracao='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscapaValorSql(nomeCompletoOPerador) & "' where id='" & _codigoCliente & "' and excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
			Return True

		Catch ex As Exception
			Throw New Exception(ex.Message)
		End Try
	End Function
	Public Function PesquisaCliente(ByVal opcao As OpcaoPesquisaCliente, ByVal criterioPesquisa As String) As DataTable
		Try
			' Blocks until the async search finishes. Any error is rethrown as a plain Exception
			' carrying only the message.
			Return PesquisaClienteAsync(opcao, criterioPesquisa).GetAwaiter.GetResult
		Catch ex As Exception
			Throw New Exception(ex.Message)
		End Try
	End Function
	''' <summary>
	''' PESQUISA O CLIENTE PELO TELEFONE PESQUISADO NO CONTATO FINANCEIRO
	''' </summary>
	Public Function PesquisaClientePeloContatoTelefones(Optional retornarIdRegistro As Boolean = True, Optional IncluirBuscaPorCodigoDoCliente As Boolean = False) As Integer
		Try
			' Passes both flags unchanged to the async search and waits for its integer result.
			Return PesquisaClientePeloContatoTelefonesAsync(retornarIdRegistro, IncluirBuscaPorCodigoDoCliente).GetAwaiter.GetResult
		Catch ex As Exception
			Throw New Exception(ex.Message)
		End Try
	End Function

End Class
