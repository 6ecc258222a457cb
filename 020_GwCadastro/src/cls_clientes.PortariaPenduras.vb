' Pulls pre-registered clients from the remote provider service, saves each one locally, and then
' tells the provider to mark them as downloaded. It also looks up a single client on the provider,
' queries the local gw_clientes table by a search option, and reads, lists and soft-deletes credit
' groups in gw_penduras_grupo. The download path runs DownloadPreCadastro, then
' GravaClientePreCadastro, then BaixaClientesProvedor, and marking happens only if every record
' was saved. Most methods share state through the class's private fields (_codigoCliente, _idLoja,
' _cpfCnpj, the DDD/phone and name fields), so callers set these before a search and each call
' overwrites them. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports ProvedorAcessoBd
Imports RestSharp
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports Newtonsoft.Json.Linq
Imports MireVel
Imports System.Net
Imports Newtonsoft.Json

Partial Public Class cls_clientes

#Region "Pre cadastro portaria"
    ''' <summary>
    ''' Função usada apenas por um adminitrador da portaria!
    ''' </summary>
    ''' <param name="idLojaDownload">Indica qual é o código da loja é obrigatório</param>
    ''' <returns>Retornará a quantidade de clientes encontrados!</returns>
    Public Function DownloadPreCadastro(idLojaDownload As Integer) As Integer
        ' Posts a body with only idloja filled in, asking the provider for that store's pending
        ' pre-registrations.
        Try
            Dim jsonRet As New GwOffice.Models.JsonRetorno.Retorno
            Dim objCliente As New GwOffice.Models.gw_portaria_cadastro
            Dim clsWeb As New RestRequest
            objCliente.idloja = idLojaDownload
            clsWeb.Method = Method.POST
            clsWeb.AddJsonBody(objCliente)
            Dim resp As RestResponse = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase + "/AutoAtendimento/GetPreCadastroPortaria", clsWeb, 0, False)

            ' Any status other than 200 throws with the raw response body as the message.
            If resp.StatusCode = HttpStatusCode.OK Then
                jsonRet = JsonConvert.DeserializeObject(Of GwOffice.Models.JsonRetorno.Retorno)(resp.Content)

                ' A status of 0 means success here, and any other value throws the provider's msg.
                If jsonRet.status = 0 Then
                    If jsonRet.gw_portaria_cadastro.Count > 0 Then
                        ' Saving comes before marking, so if a local save throws, the records are
                        ' never sent back as downloaded.
                        GravaClientePreCadastro(jsonRet.gw_portaria_cadastro)
                        BaixaClientesProvedor(jsonRet.gw_portaria_cadastro)
                    End If
                Else
                    Throw New Exception(jsonRet.msg)
                End If
            Else
                Throw New Exception(resp.Content)
            End If

            ' Returns the number of records received, which is 0 when the provider sent an empty
            ' list.
            Return jsonRet.gw_portaria_cadastro.Count
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends the same list back to the provider so it can mark those records as downloaded; an
    ''' empty list makes no request.
    ''' </summary>
    Private Sub BaixaClientesProvedor(clientesPre As List(Of GwOffice.Models.gw_portaria_cadastro))
        Try
            Dim jsonRet As New GwOffice.Models.JsonRetorno.Retorno
            Dim objCliente As New GwOffice.Models.gw_portaria_cadastro
            Dim clsWeb As New RestRequest

            If clientesPre.Count <= 0 Then
                Exit Sub
            End If

            clsWeb.Method = Method.POST
            clsWeb.AddJsonBody(clientesPre)
            Dim resp As RestResponse = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase + "/AutoAtendimento/SetBaixaPreCadastroPortaria", clsWeb, 0, False)

            If resp.StatusCode = HttpStatusCode.OK Then
                jsonRet = JsonConvert.DeserializeObject(Of GwOffice.Models.JsonRetorno.Retorno)(resp.Content)

                ' Only status 1 counts as failure here, while the download call rejects every
                ' non-zero status.
                If jsonRet.status = 1 Then
                    Throw New Exception(jsonRet.msg)
                End If
            Else
                Throw New Exception(resp.Content)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Each record is saved by loading it into the class's shared client fields and calling
    ''' GravaCliente, so records are processed strictly one after another.
    ''' </summary>
    Private Sub GravaClientePreCadastro(clientesPre As List(Of GwOffice.Models.gw_portaria_cadastro))

        Try
            If clientesPre.Count <= 0 Then
                Exit Sub
            End If

            For Each cliente In clientesPre
                ' _codigoCliente is reset before the lookup, so after it the field is non-zero
                ' only if CarregaVariavelCliente set it.
                _codigoCliente = 0
                _idLoja = cliente.idloja
                ' Existing clients are looked up by phone when both DDD and phone are present, and
                ' otherwise by CPF; both sides of the non-short-circuit And are safe because
                ' IsNullOrEmpty accepts Nothing.
                If Not String.IsNullOrEmpty(cliente.ddd) And Not String.IsNullOrEmpty(cliente.telefone) Then
                    _dddAtivo = cliente.ddd
                    _dddPesquisa = cliente.ddd
                    _telefoneAtivo = cliente.telefone
                    _telefonePesquisa = cliente.telefone
                    CarregaVariavelCliente(OpcaoPesquisaCliente.TELEFONE)
                Else
                    _cpfCnpj = cliente.cpf
                    CarregaVariavelCliente(OpcaoPesquisaCliente.CPF_CNPJ)
                End If

                ' After the lookup, the provider's values overwrite the loaded ones, including
                ' blank DDD, phone or CPF.
                _dddAtivo = cliente.ddd
                _dddPesquisa = cliente.ddd
                _telefoneAtivo = cliente.telefone
                _telefonePesquisa = cliente.telefone
                _cpfCnpj = cliente.cpf

                ' Splitting "Ana  Maria Souza" gives "Ana", "", "Maria", "Souza": _nome becomes
                ' "Ana", the empty token is skipped, and _sobrenome becomes "Maria Souza". A
                ' leading space just yields an empty first token, so the next word still becomes
                ' _nome.
                Dim arr As String() = Split(cliente.nome_completo, " ")
                _nome = ""
                _sobrenome = ""

                For Each palavra As String In arr
                    If String.IsNullOrEmpty(_nome) Then
                        _nome = palavra
                    Else
                        If Not String.IsNullOrEmpty(palavra) Then
                            _sobrenome += IIf(String.IsNullOrEmpty(_sobrenome), palavra, " " + palavra)
                        End If
                    End If
                Next
                ' A single-word name such as "Ana" leaves _sobrenome empty and produces "Ana "
                ' with a trailing space.
                _nomeCompleto = _nome + " " + _sobrenome

                _aniversario = cliente.data_aniversario
                _email = cliente.email
                ' GravaCliente is called with all the fields set above, once per record.
                GravaCliente()
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Função usada apenas por um adminitrador da portaria!
    ''' </summary>
    ''' <param name="opcaoConsulta">Indica qual método deve ser utiizado na consulta fields: 1=telefone,2=cpf_cnpj_rg,3=cartão_estudante,4=email,5=nome_completo,6=data_aniversario</param>
    ''' <returns>Retornará true se o cliente for encontrado, false se não for</returns>
    Public Function CarregaVariavelClientePortariaProvedor(opcaoConsulta As OpcaoPesquisaCliente) As Boolean
        ' Looks up one client on the provider using the current search fields and, on a hit,
        ' copies the provider's data into the active fields.
        Try
            Dim resultado As GwOffice.Models.gw_portaria_cadastro = Nothing
            Dim objCliente As New GwOffice.Models.gw_portaria_cadastro
            Dim clsWeb As New RestRequest
            ' Keeps only the first two characters of the DDD, so "011" becomes "01" and "11" is
            ' unchanged.
            _dddPesquisa = Mid(_dddPesquisa, 1, 2)

            ' Loads the licence data on demand, and here a failed load throws.
            If licenca.Cliente.Count <= 0 Then
                If Not licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            ' When no store is set, the first licensed client's store is used.
            If _idLoja <= 0 Then
                _idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            If Not licenca.AlteraDadosEmpresa(_idLoja) Then
                Throw New Exception("Não foi possível alterar os dados da empresa!")
            End If

            objCliente.idloja = _idLoja
            objCliente.cpf = _cpfCnpj
            objCliente.ddd = _dddPesquisa
            objCliente.telefone = _telefonePesquisa

            clsWeb.Method = Method.POST
            clsWeb.AddJsonBody(objCliente)
            ' String.Format writes the enum value's name into the path, for example
            ' ".../GetPreCadastroPortaria/TELEFONE".
            Dim resp As RestResponse = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase + String.Format("/AutoAtendimento/GetPreCadastroPortaria/{0}", opcaoConsulta), clsWeb, 0, False)

            If resp.StatusCode = HttpStatusCode.OK Then
                ' A body that cannot be parsed is only logged, so resultado stays Nothing and the
                ' method returns False.
                Try
                    If Not String.IsNullOrEmpty(resp.Content) Then
                        resultado = JsonConvert.DeserializeObject(Of GwOffice.Models.gw_portaria_cadastro)(resp.Content)
                    End If
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, False)
                End Try
            End If

            If resp.StatusCode = HttpStatusCode.NoContent Then
                resultado = Nothing
            End If

            ' A 500 response is logged and never thrown. The provider's msg is logged when status
            ' is "error", and if the body is not a flat string dictionary, the parse error is
            ' logged together with the raw body.
            If resp.StatusCode = HttpStatusCode.InternalServerError Then
                Try
                    Dim jsonError = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(resp.Content)

                    If jsonError.ContainsKey("status") Then
                        If jsonError("status") = "error" Then
                            utilitarios.GravaErroGeral(New Exception(jsonError("msg")), CytaRio.ModuloSistema.Provedor, False)
                        End If
                    End If
                Catch ex As Exception
                    utilitarios.GravaErroGeral(New Exception("Erro na tentativa de traduzir resposta do provedor! Segue retorno: " + ex.Message + vbNewLine + resp.Content), CytaRio.ModuloSistema.Provedor, False)
                End Try
            End If

            ' Statuses other than 200 with a parsable body, such as 204, 404 or 500, reach here
            ' with resultado Nothing and give False. The search fields keep their values, apart
            ' from the DDD truncation.
            If Not IsNothing(resultado) Then
                _dddAtivo = resultado.ddd
                _telefoneAtivo = resultado.telefone
                _nomeCompleto = resultado.nome_completo
                _email = resultado.email
                _cpfCnpj = resultado.cpf
                _aniversario = resultado.data_aniversario
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try

        Return False
    End Function

#End Region

    ''' <summary>
    ''' Runs one query on gw_clientes chosen by the option, always limited to non-deleted rows, and
    ''' converts the result into a list of gw_clientes models.
    ''' </summary>
    Public Function ObterClientesModel(OpcaoPesquisa As OpcaoPesquisaCliente) As List(Of GwOffice.Models.gw_clientes)
        Try
            Dim dt As New DataTable
            Select Case OpcaoPesquisa
                Case OpcaoPesquisaCliente.BLOQUEADOS
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and desativado=1 order by data_alteracao desc", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                Case OpcaoPesquisaCliente.PENDURA_GRUPO
                    ' The code-based options require a positive _codigoCliente and throw
                    ' otherwise.
                    If _codigoCliente <= 0 Then
                        Throw New Exception("Código de cliente não informado!")
                    End If
                    ' PENDURA_GRUPO lists the clients whose id_empresa_convenio equals
                    ' _codigoCliente.
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and id_empresa_convenio='" & _codigoCliente & "'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                Case OpcaoPesquisaCliente.CODIGO
                    If _codigoCliente <= 0 Then
                        Throw New Exception("Código de cliente não informado!")
                    End If
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and id='" & _codigoCliente & "'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                Case OpcaoPesquisaCliente.CPF_CNPJ
                    If String.IsNullOrEmpty(_cpfCnpj) Then
                        Throw New Exception("CPF / CNPJ não informado!")
                    End If
                    ' The match is partial. Backslashes are doubled before quotes for the MySQL
                    ' literal, so "O'Neil" becomes "O''Neil" and "a\b" becomes "a\\b".
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and cpf like '%" + Replace(Replace(_cpfCnpj, "\", "\\"), "'", "''") + "%'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                Case OpcaoPesquisaCliente.IDENTIFICACAO
                    ' IDENTIFICACAO runs the same CPF query as CPF_CNPJ but skips the empty check.
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and cpf like '%" + Replace(Replace(_cpfCnpj, "\", "\\"), "'", "''") + "%'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                Case OpcaoPesquisaCliente.NOME, OpcaoPesquisaCliente.NOME_COMPLETO
                    If String.IsNullOrEmpty(_nomeCompleto) Then
                        Throw New Exception("Nome completo do cliente não informado!")
                    End If
                    ' AND binds tighter than OR, so the query reads (excluido=0 and nome_completo
                    ' like X) or (excluido=0 and nome like X), and deleted rows are excluded from
                    ' both branches.
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and nome_completo like '%" + Replace(Replace(_nomeCompleto, "\", "\\"), "'", "''") + "%' or (excluido=0 and nome like '%" + Replace(Replace(_nomeCompleto, "\", "\\"), "'", "''") + "%')", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                Case OpcaoPesquisaCliente.SOBRENOME
                    If String.IsNullOrEmpty(_sobrenome) Then
                        Throw New Exception("Sobrenome do cliente não informado!")
                    End If
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and sobrenome like '%" + Replace(Replace(_sobrenome, "\", "\\"), "'", "''") + "%'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                ' TELEFONE runs no query and passes on the freshly created, column-less DataTable.
                Case OpcaoPesquisaCliente.TELEFONE

                Case OpcaoPesquisaCliente.CODIGO_CLIENTE_GW
                    If _codigoCliente <= 0 Then
                        Throw New Exception("Código de cliente não informado!")
                    End If
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0 and codigo_cliente='" & _codigoCliente & "'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                Case OpcaoPesquisaCliente.TODOS
                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_clientes where excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
                ' Any option not listed above throws.
                Case Else
                    Throw New Exception("Opção de pesquisa não homologado!")
            End Select

            Return utilitarios.ConvertDataTableToListObject(Of GwOffice.Models.gw_clientes)(dt)
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region "Gestão de penduras"

    ''' <summary>
    ''' Lista e converte o limite do grupo para o cliente
    ''' </summary>
    Public Async Function PenduraLimitePeloGrupoAsync(codigoEmpresaPendura As Long, grupoPendura As String) As Task(Of Decimal)
        ' Although declared Async, this method and the group methods below block on each call with
        ' GetAwaiter().GetResult() and finish before the Task is returned.
        Try
            Dim dt As New DataTable

            ' The licence is loaded only when no client is cached, and the Boolean result of the
            ' load is ignored.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult()
            End If
            ' Looks up the limit for one group of one company in the first licensed client's
            ' store.
            dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select limite from gw_penduras_grupo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_empresa='" & codigoEmpresaPendura & "' and pendura_grupo='" & Replace(Replace(grupoPendura, "\", "\\"), "'", "''") & "'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult

            If dt.Rows.Count <= 0 Then
                Throw New Exception("Grupo não cadastrado!")
            End If

            ' Returns the first matching row's limite, which is converted implicitly to Decimal.
            Return dt.Rows(0)("limite")
        Catch ex As Exception
            ' Errors are rethrown as a new Exception that keeps only the message, so callers lose
            ' the original type and stack.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lista os grupos de pendura da empresa, agrupados por grupo pendura
    ''' </summary>
    Public Async Function PenduraListagemAgrupadaGrupoPenduraAsync(codigoClientePendura As Long) As Task(Of DataTable)
        Try
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult()
            End If
            ' group by pendura_grupo returns one row per group name, sorted alphabetically.
            Return utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras_grupo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_empresa='" & codigoClientePendura & "' group by pendura_grupo order by pendura_grupo asc", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Exclui o grupo e avalia se algum cliente está vinculado
    ''' </summary>
    Public Async Function PenduraExcluirGrupoPenduraAsync(codigoClientePendura As Long, grupoPendura As String, codigoOperadorPendura As Long, nomeOperadorPendura As String) As Task(Of Boolean)
        Try
            Dim dados As New DataTable

            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult()
            End If

            ' Sets the shared client and store fields before the search, overwriting whatever a
            ' previous call left in them.
            _codigoCliente = codigoClientePendura
            _idLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' The extra clause narrows the PENDURA_GRUPO search to clients tied to this exact
            ' group name, escaped the same way as the other literals.
            dados = PesquisaClienteAsync(OpcaoPesquisaCliente.PENDURA_GRUPO, " and pendura_grupo='" + Replace(Replace(grupoPendura, "\", "\\"), "'", "''") + "'").GetAwaiter.GetResult

            ' Any linked client blocks the deletion, and the message reports how many there are.
            If dados.Rows.Count > 0 Then
                Throw New Exception("Existe " & dados.Rows.Count & " vinculado(s) a este grupo não é possível exclui-lo(s)!")
            End If

            ' Soft-deletes by setting excluido=1 on every active row for this store, company and
            ' group, and records the operator and the current timestamp.
            utilitarios.RealizaConecaoMysqlDataTableAsync("update gw_penduras_grupo set excluido=1,codigo_operador='" & codigoOperadorPendura & "',nome_operador='" & Replace(Replace(nomeOperadorPendura, "\", "\\"), "'", "''") & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_empresa='" & codigoClientePendura & "' and pendura_grupo='" & Replace(Replace(grupoPendura, "\", "\\"), "'", "''") & "'", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter.GetResult

            ' Returns True whenever no exception was raised, even if the update matched no rows.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Retorna todos os grupos ativos desta loja
    ''' </summary>
    Public Async Function PenduraListagemGrupos(codigoClienteGrupo As Long) As Task(Of DataTable)
        Try
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult()
            End If

            ' Lists every active group of the first licensed client's store, newest id first.
            Return utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras_grupo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc", CytaRio.TipoConexaoBancoDados.Padrao, "").GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
