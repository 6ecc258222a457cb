' Saves and removes customer records and their addresses for one store, sending all SQL through
' utilitarios.RealizaConecaoMysqlDataTable as concatenated text with values passed through
' EscaparValorSql. GravaEndereco and ExcluirCliente read shared fields (_idLoja, _codigoCliente,
' _nomeOperador, _codigoOperador, _nomeCompleto, _codigoTransacaoLog), so those fields must be set
' before either is called. GravaEndereco saves each address in a list, then copies the active
' address onto the customer row. GravaClienteModel works from a model object instead: it maps
' fields to columns and emits a single INSERT or UPDATE. Option Compare Text makes the = and <>
' string comparisons here case-insensitive.
Option Compare Text

Imports CytaRio
Imports GwLicenca
Imports GwEnum
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports MireVel
Imports RestSharp

Partial Public Class cls_clientes


#Region "USUARIO"

    ''' <summary>
    ''' Returns the id of the last address processed, or 0 when the list is empty. Items in the list
    ''' are changed in place by the text normalization, so the caller sees uppercased, trimmed
    ''' values afterwards. Any failure is rethrown as a plain Exception that keeps only the message.
    ''' </summary>
    Public Function GravaEndereco(listaEndereco As List(Of cls_cliente_endereco)) As Integer

        Try

            Dim dt As New DataTable
            Dim i As Integer
            Dim idEndereco As Integer = 0
            Dim ativar As Integer = 0
            Dim ativoLista As Boolean = False

            ' Both guards run before any SQL, so a missing store id or customer code leaves the
            ' table unchanged.
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoCliente <= 0 Then Throw New Exception("Código do cliente não informado!")

            ' Stops at the first item flagged Ativo. One flagged item is enough to switch the
            ' whole save into "use the list's flags" mode.
            For i = 0 To listaEndereco.Count - 1
                If listaEndereco(i).Ativo Then
                    ativar = 1
                    ativoLista = True
                    Exit For
                End If
            Next
            If ativar = 1 Then
                ' Clears the active flag on every address of this customer in this store.
                ' Afterward only the list items flagged Ativo end up active.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes_endereco SET ativo=0 WHERE codigo_cliente='" & _codigoCliente & "' AND idloja='" & _idLoja & "'")
            Else
                ' When no item is flagged, the active flag is not cleared. If
                ' CarregaDadosEndereco(True) returns no rows, ativar becomes 1 and every item in
                ' the list is saved as active. Otherwise every item is saved as inactive.
                dt = CarregaDadosEndereco(True)
                If dt.Rows.Count <= 0 Then
                    ativar = 1
                End If
            End If

            For i = 0 To listaEndereco.Count - 1

                ' Normalization runs before the lookup below, so the duplicate check compares the
                ' uppercased, accent-free, length-limited endereco and numero. Estado is cut to 2
                ' characters, the other fields to 99. Cep is not normalized.
                listaEndereco(i).Endereco = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaEndereco(i).Endereco, 99))
                listaEndereco(i).Numero = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaEndereco(i).Numero, 99))
                listaEndereco(i).Complemento = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaEndereco(i).Complemento, 99))
                listaEndereco(i).Referencia = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaEndereco(i).Referencia, 99))
                listaEndereco(i).Bairro = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaEndereco(i).Bairro, 99))
                listaEndereco(i).Cidade = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaEndereco(i).Cidade, 99))
                listaEndereco(i).Estado = UCase(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaEndereco(i).Estado, 2))

                ' Example: if the list has items A (Ativo) and B (not Ativo), ativoLista is True,
                ' so A gets 1 and B gets 0. If neither is flagged and no rows came back at the
                ' load above, both get 1.
                Dim ativarItem As Integer = If(ativoLista, If(listaEndereco(i).Ativo, 1, 0), ativar)

                ' An address is identified by cep, endereco and numero within this customer and
                ' store, counting only rows not marked excluido. A match is reused and updated
                ' rather than duplicated.
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_clientes_endereco WHERE cep='" & EscaparValorSql(listaEndereco(i).Cep) & "' AND endereco='" & EscaparValorSql(listaEndereco(i).Endereco) & "' AND numero='" & EscaparValorSql(listaEndereco(i).Numero) & "' AND codigo_cliente='" & _codigoCliente & "' AND idloja='" & _idLoja & "' AND excluido=0")
                If dt.Rows.Count <= 0 Then
                    ' Inserts only the identifying columns. The re-select right after puts the new
                    ' row's id into dt, which the log, the UPDATE and idEndereco all read from
                    ' dt.Rows(0).
                    utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_clientes_endereco(cep,endereco,numero,codigo_cliente,idloja)VALUES('" & EscaparValorSql(listaEndereco(i).Cep) & "','" & EscaparValorSql(listaEndereco(i).Endereco) & "','" & EscaparValorSql(listaEndereco(i).Numero) & "','" & _codigoCliente & "','" & _idLoja & "') ")
                    dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_clientes_endereco WHERE cep='" & EscaparValorSql(listaEndereco(i).Cep) & "' AND endereco='" & EscaparValorSql(listaEndereco(i).Endereco) & "' AND numero='" & EscaparValorSql(listaEndereco(i).Numero) & "' AND codigo_cliente='" & _codigoCliente & "' AND idloja='" & _idLoja & "' AND excluido=0")
                    GravarLog("O operador " & _nomeOperador & " inseriu o cadastro de endereço para o cliente " & _nomeCompleto & " de codigo " & _codigoCliente, OperacoesFormularioEnum.INSERIR, CInt(dt.Rows(0)("id")), _codigoTransacaoLog)
                End If

                ' Runs for both new and existing rows, so every descriptive column is overwritten
                ' with the list item's values. pendente_exportacao=1 flags the row for export each
                ' time. Distancia is formatted with 4 decimals, while valor_taxa uses
                ' FormataMoedaMysql's default.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes_endereco SET " &
                                                                    "endereco='" & EscaparValorSql(listaEndereco(i).Endereco) & "'," &
                                                                    "referencia='" & EscaparValorSql(listaEndereco(i).Referencia) & "'," &
                                                                    "complemento='" & EscaparValorSql(listaEndereco(i).Complemento) & "'," &
                                                                    "bairro='" & EscaparValorSql(listaEndereco(i).Bairro) & "'," &
                                                                    "cidade='" & EscaparValorSql(listaEndereco(i).Cidade) & "'," &
                                                                    "estado='" & EscaparValorSql(listaEndereco(i).Estado) & "'," &
                                                                    "uf='" & EscaparValorSql(listaEndereco(i).Uf) & "'," &
                                                                    "nome_operador='" & EscaparValorSql(_nomeOperador) & "'," &
                                                                    "codigo_operador='" & _codigoOperador & "'," &
                                                                    "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'," &
                                                                    "ativo='" & ativarItem & "'," &
                                                                    "codigo_municipio='" & listaEndereco(i).CodigoMunicipio & "'," &
                                                                    "valor_taxa='" & utilitarios.FormataMoedaMysql(listaEndereco(i).ValorTaxaEntrega) & "'," &
                                                                    "latitude='" & listaEndereco(i).Latitude & "'," &
                                                                    "longitude='" & listaEndereco(i).Longitude & "'," &
                                                                    "distancia_texto='" & EscaparValorSql(listaEndereco(i).DistanciaTexto) & "'," &
                                                                    "distancia='" & utilitarios.FormataMoedaMysql(listaEndereco(i).Distancia, 4) & "'," &
                                                                    "pendente_exportacao=1 " &
                                                                    "WHERE id='" & dt.Rows(0)("id") & "'")

                ' Logged on every pass, even right after the insertion log above, so a new address
                ' produces two log entries.
                GravarLog("O operador " & _nomeOperador & " alterou o cadastro de endereço para o cliente " & _nomeCompleto & " de codigo " & _codigoCliente, OperacoesFormularioEnum.INSERIR, CInt(dt.Rows(0)("id")), _codigoTransacaoLog)

                ' The id must be captured here, because dt is replaced at the next step when the
                ' item is active.
                idEndereco = CInt(dt.Rows(0)("id"))

                If ativarItem = 1 Then

                    ' Reloads through CarregaDadosEndereco(True) after the save and copies the
                    ' first returned row onto the customer. The customer's main address columns
                    ' therefore follow the active address stored in the database, not the list
                    ' item itself.
                    dt = CarregaDadosEndereco(True)
                    If dt.Rows.Count > 0 Then

                        ' Targets gw_clientes by id = _codigoCliente. Letras is always set to KM.
                        ' The taxa value comes from the class field _endereco.Item(0), not from
                        ' the current list item, so _endereco must hold at least one element here.
                        utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET " &
                                                                           "cep='" & EscaparValorSql(dt.Rows(0)("cep")) & "'," &
                                                                           "endereco='" & EscaparValorSql(dt.Rows(0)("endereco")) & "'," &
                                                                           "numero='" & EscaparValorSql(dt.Rows(0)("numero")) & "'," &
                                                                           "complemento='" & EscaparValorSql(dt.Rows(0)("complemento")) & "'," &
                                                                           "referencia='" & EscaparValorSql(dt.Rows(0)("referencia")) & "'," &
                                                                           "bairro='" & EscaparValorSql(dt.Rows(0)("bairro")) & "'," &
                                                                           "cidade='" & EscaparValorSql(dt.Rows(0)("cidade")) & "'," &
                                                                           "estado='" & EscaparValorSql(dt.Rows(0)("estado")) & "'," &
                                                                           "uf='" & EscaparValorSql(dt.Rows(0)("uf")) & "'," &
                                                                           "lat='" & dt.Rows(0)("latitude") & "'," &
                                                                           "lng='" & dt.Rows(0)("longitude") & "'," &
                                                                           "distancia='" & utilitarios.FormataMoedaMysql(CDbl(dt.Rows(0)("distancia")), 4) & "'," &
                                                                           "letras='" & "KM" & "'," &
                                                                           "valortaxa='" & utilitarios.FormataMoedaMysql(_endereco.Item(0).ValorTaxaEntrega) & "' " &
                                                                           "WHERE id='" & _codigoCliente & "'")

                        ' The customer code in this message comes from the reloaded row's
                        ' codigo_cliente column, not from _codigoCliente.
                        GravarLog("O operador " & _nomeOperador & " alterou o cadastro de endereço ativo para o cliente " & _nomeCompleto & " de codigo " & dt.Rows(0)("codigo_cliente"), OperacoesFormularioEnum.INSERIR, CInt(dt.Rows(0)("id")), _codigoTransacaoLog)

                    End If

                End If

            Next

            Return idEndereco

        Catch ex As Exception
            ' Discards the original exception type and stack trace; callers only get the message
            ' text.
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Builds a fresh map from the uppercase texts FISICA and JURIDICA to TipoPessoaEnum on each
    ''' call. Dictionary lookups use its default comparer, so a key like "fisica" will not match,
    ''' even under Option Compare Text.
    ''' </summary>
    Public Function ObterEnumTipoPessoa() As Dictionary(Of String, TipoPessoaEnum)

        Try

            Dim _dicionario As New Dictionary(Of String, TipoPessoaEnum)

            _dicionario.Add("FISICA", TipoPessoaEnum.FISICA)
            _dicionario.Add("JURIDICA", TipoPessoaEnum.JURIDICA)

            Return _dicionario
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Soft-deletes the current customer by setting excluido=1 rather than removing the row. It
    ''' returns True on success and throws in every other case.
    ''' </summary>
    Public Function ExcluirCliente() As Boolean

        Try

            Dim dt As New DataTable

            ' Checks the IdLoja property here, while the query below uses the _idLoja field.
            If IdLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoCliente <= 0 Then Throw New Exception("Código do cliente não informado!")
            ' The license data is needed because the update below reads the till number from
            ' licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa.
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter dados da loja selecionada!")

            ' Only a row not already excluded is found, so calling this a second time for the same
            ' customer reaches the exception in the Else branch.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_clientes WHERE id='" & _codigoCliente & "' AND idloja='" & _idLoja & "' AND excluido=0")
            If dt.Rows.Count > 0 Then

                ' Besides the deletion flag, it stamps the operator, the current MySQL-formatted
                ' time and the till number, and sets pendente_exportacao=1 so the deletion is
                ' exported.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET excluido=1," &
                                                                    "nome_operador='" & _nomeOperador & "'," &
                                                                    "codigo_operador='" & _codigoOperador & "'," &
                                                                    "data_alteracao='" & utilitarios.ObterDataHoraPadraoMysql & "'," &
                                                                    "numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                                                                    "pendente_exportacao=1 " &
                                                                    "WHERE id='" & dt.Rows(0)("id") & "'")

                ' This log entry uses the EXCLUIR operation, the customer code as the record id,
                ' and 0 as the transaction code instead of _codigoTransacaoLog.
                GravarLog("O operador " & _nomeOperador & " excluiu o cadastro do cliente com código " & _codigoCliente, OperacoesFormularioEnum.EXCLUIR, _codigoCliente, 0)

                Return True

            Else

                ' Also reached when the store id does not match, because the lookup filters on
                ' both id and idloja.
                Throw New Exception("Erro ao excluir Cliente! Não foi possível obter o id do registro.")

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

#Region "PENDURA GRUPO"
    ''' <summary>
    ''' Returns resellers that are not excluded, excluding any row whose codigo_cliente is 0 or
    ''' equals the current store id. When nothing matches, the result is an empty list, not Nothing.
    ''' </summary>
    Public Function CarregarClientesQueSaoRevenda() As List(Of GwOffice.Models.gw_clientes)
        Dim lstPendura As New List(Of GwOffice.Models.gw_clientes)
        Try
            Dim dtCliente As New DataTable
            dtCliente = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_clientes WHERE revenda=1 AND excluido=0 AND codigo_cliente<>0 AND codigo_cliente<>" & IdLoja)
            If dtCliente.Rows.Count > 0 Then
                ' Rows are mapped to the model by ConvertDataTableToListObject. The list is only
                ' replaced when at least one row exists.
                lstPendura = utilitarios.ConvertDataTableToListObject(Of GwOffice.Models.gw_clientes)(dtCliente)
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return lstPendura
    End Function
#End Region
#End Region

#Region "Model"
    ''' <summary>
    ''' Validates the model, maps its fields to gw_clientes columns, and runs a single INSERT when
    ''' model.id is 0 or less, or an UPDATE by id otherwise. It returns True once the statement has
    ''' run; failures propagate as exceptions.
    ''' </summary>
    Public Function GravaClienteModel(model As GwOffice.Models.gw_clientes) As Boolean
        Try

            ' The four checks run in order and each throws ArgumentException. Only the operator
            ' name, operator code and store id are required beyond the model itself.
            If IsNothing(model) Then
                Throw (New ArgumentException("Dados estão Nulo!"))
            End If

            If String.IsNullOrEmpty(model.nome_operador) Then
                Throw (New ArgumentException("Nome do operador não informado!"))
            End If

            If model.codigo_operador <= 0 Then
                Throw (New ArgumentException("Código do operador não informado!"))
            End If

            If model.idloja <= 0 Then
                Throw (New ArgumentException("Id da loja não foi informado!"))
            End If

            Dim sql As String = ""
            Dim campos = ""
            Dim valores = ""

            ' Each key is a gw_clientes column name. Each key must be added only once, since
            ' Dictionary.Add throws on a duplicate key. The statement is built from this
            ' dictionary alone, so a column not added here is never written.
            Dim dic As New Dictionary(Of String, Object)
            dic.Add("automatico", model.automatico)
            dic.Add("atualizado", model.atualizado)
            dic.Add("alterar_endereco", model.alterar_endereco)
            dic.Add("aceitar_negativo", model.aceitar_negativo)

            ' Free-text fields go through RemoveAcentuacao, while identifiers, flags and codes
            ' pass through unchanged.
            dic.Add("bairro", utilitarios.RemoveAcentuacao(model.bairro))
            dic.Add("bairroentrega", utilitarios.RemoveAcentuacao(model.bairroentrega))
            dic.Add("biometria_caminho", model.biometria_caminho)

            dic.Add("cep", model.cep)
            dic.Add("complemento", utilitarios.RemoveAcentuacao(model.complemento))
            dic.Add("cidade", utilitarios.RemoveAcentuacao(model.cidade))

            ' Keeps the phone only if the whole value is numeric. Example: "11999998888" is stored
            ' as is, but any value containing a letter is stored as an empty string.
            dic.Add("celular", IIf(IsNumeric(model.celular), model.celular, ""))
            dic.Add("codigo_operador", model.codigo_operador)
            dic.Add("cpf", model.cpf)
            dic.Add("celular_contato", model.celular_contato)

            dic.Add("cepentrega", model.cepentrega)
            dic.Add("complementoentrega", utilitarios.RemoveAcentuacao(model.complementoentrega))
            dic.Add("cidadeentrega", utilitarios.RemoveAcentuacao(model.cidadeentrega))

            dic.Add("codigo_vendedor", model.codigo_vendedor)
            dic.Add("cargo", utilitarios.RemoveAcentuacao(model.cargo))
            dic.Add("chave_sistema", model.chave_sistema)
            dic.Add("categoria", utilitarios.RemoveAcentuacao(model.categoria))
            dic.Add("chave_sat", model.chave_sat)
            dic.Add("consumidor_final", model.consumidor_final)

            dic.Add("cliente_gw", model.cliente_gw)
            dic.Add("codigo_cliente", model.codigo_cliente)
            dic.Add("chave_integracao", model.chave_integracao)
            dic.Add("cnae", model.cnae)
            dic.Add("cpf_adm", model.cpf_adm)
            dic.Add("codigo_matriz", model.codigo_matriz)

            dic.Add("dddfixo", model.dddfixo)
            dic.Add("data_aniversario", model.data_aniversario)
            ' Dates and money values are pre-formatted into MySQL text here. Distancia gets 2
            ' decimals in this method, while GravaEndereco writes it with 4.
            dic.Add("data_cadastro", utilitarios.FormataDataHoraMysql(model.data_cadastro))
            dic.Add("data_alteracao", utilitarios.FormataDataHoraMysql(model.data_alteracao))
            dic.Add("distancia", utilitarios.FormataMoedaMysql(model.distancia, 2))
            dic.Add("dia", model.dia)
            dic.Add("desativado", model.desativado)
            dic.Add("dddfixo_contato", model.dddfixo_contato)
            dic.Add("ddd_cel_contato", model.ddd_cel_contato)
            dic.Add("dia_vencimentogw", model.dia_vencimentogw)
            dic.Add("data_aniversarionew", model.data_aniversarionew)
            dic.Add("ddd_fax", model.ddd_fax)
            dic.Add("distancia_texto", model.distancia_texto)
            dic.Add("distancia_tempo", model.distancia_tempo)
            dic.Add("delivery_tabela", model.delivery_tabela)
            dic.Add("delivery_numero", model.delivery_numero)
            dic.Add("datahora_ultimo_pedido", utilitarios.FormataDataHoraMysql(model.datahora_ultimo_pedido))
            dic.Add("data_ultimo_pedido", utilitarios.FormataDataMysql(model.data_ultimo_pedido))
            dic.Add("dia_vencimento_revenda", model.dia_vencimento_revenda)

            dic.Add("endereco", utilitarios.RemoveAcentuacao(model.endereco))
            dic.Add("estado", utilitarios.RemoveAcentuacao(model.estado))
            ' E-mail fields call RemoveAcentuacao with a second argument of True, unlike the other
            ' text fields.
            dic.Add("email", utilitarios.RemoveAcentuacao(model.email, True))
            dic.Add("email_contato", utilitarios.RemoveAcentuacao(model.email_contato, True))
            dic.Add("enderecoentrega", utilitarios.RemoveAcentuacao(model.enderecoentrega))
            dic.Add("estadoentrega", utilitarios.RemoveAcentuacao(model.estadoentrega))
            dic.Add("email_financeiro", utilitarios.RemoveAcentuacao(model.email_financeiro, True))
            dic.Add("email_administrativo", utilitarios.RemoveAcentuacao(model.email_administrativo, True))
            dic.Add("fantasia_revenda", utilitarios.RemoveAcentuacao(model.fantasia_revenda))
            dic.Add("facebook", model.facebook)
            dic.Add("facebook_completo", model.facebook_completo)
            dic.Add("facebook_token", model.facebook_token)
            dic.Add("facebook_id", model.facebook_id)
            dic.Add("foto", model.foto)

            dic.Add("guid", model.guid)
            dic.Add("idloja", model.idloja)
            dic.Add("idlojaentrega", model.idlojaentrega)
            dic.Add("inscricao_estadual", model.inscricao_estadual)
            dic.Add("inscricao_municipal", model.inscricao_municipal)
            dic.Add("ins_est_sub_trib", model.ins_est_sub_trib)
            dic.Add("id_revenda", model.id_revenda)
            dic.Add("id_empresa_convenio", model.id_empresa_convenio)
            dic.Add("ifood_id", model.ifood_id)
            dic.Add("indicador_ie", model.indicador_ie)

            dic.Add("latlog", model.latlog)
            dic.Add("letras", model.letras)
            dic.Add("link_ativo", model.link_ativo)
            dic.Add("lat", model.lat)
            dic.Add("lng", model.lng)

            dic.Add("mes", model.mes)
            dic.Add("mal_direta", model.mal_direta)
            dic.Add("manutencao_gw", utilitarios.FormataMoedaMysql(model.manutencao_gw, 2))
            dic.Add("motivo_desativacao", utilitarios.RemoveAcentuacao(model.motivo_desativacao))
            dic.Add("master", model.master)

            dic.Add("nome", utilitarios.RemoveAcentuacao(model.nome))
            dic.Add("numero", utilitarios.RemoveAcentuacao(model.numero))
            dic.Add("nome_operador", utilitarios.RemoveAcentuacao(model.nome_operador))
            dic.Add("numero_caixa", model.numero_caixa)
            dic.Add("nome_contato", utilitarios.RemoveAcentuacao(model.nome_contato))
            dic.Add("numero_matricula", model.numero_matricula)
            dic.Add("numeroentrega", utilitarios.RemoveAcentuacao(model.numeroentrega))
            dic.Add("novo", model.novo)
            dic.Add("nome_vendedor", utilitarios.RemoveAcentuacao(model.nome_vendedor))
            dic.Add("nome_arquivo_layout", model.nome_arquivo_layout)
            dic.Add("numero_pedido", model.numero_pedido)
            dic.Add("nome_completo", utilitarios.RemoveAcentuacao(model.nome_completo))
            dic.Add("numero_matricula_dependente", model.numero_matricula_dependente)

            dic.Add("plano1", model.plano1)
            dic.Add("plano2", model.plano2)
            dic.Add("plano3", model.plano3)
            dic.Add("plano4", model.plano4)
            dic.Add("possui_delivery", model.possui_delivery)
            dic.Add("plano1despesa", model.plano1despesa)
            dic.Add("plano2despesa", model.plano2despesa)
            dic.Add("plano3despesa", model.plano3despesa)
            dic.Add("plano4despesa", model.plano4despesa)
            dic.Add("pendura_limite", utilitarios.FormataMoedaMysql(model.pendura_limite, 2))
            dic.Add("pendura_grupo", model.pendura_grupo)
            dic.Add("pendente_exportacao", model.pendente_exportacao)

            dic.Add("qtd_pedidos", model.qtd_pedidos)

            dic.Add("referencia", utilitarios.RemoveAcentuacao(model.referencia))
            dic.Add("revenda", model.revenda)
            dic.Add("ramal_fixo_contato", model.ramal_fixo_contato)
            dic.Add("referenciaentrega", utilitarios.RemoveAcentuacao(model.referenciaentrega))
            dic.Add("ramo_atividade", utilitarios.RemoveAcentuacao(model.ramo_atividade))
            dic.Add("razao_revenda", utilitarios.RemoveAcentuacao(model.razao_revenda))
            dic.Add("razao_social_convenio", utilitarios.RemoveAcentuacao(model.razao_social_convenio))
            dic.Add("regiao", utilitarios.RemoveAcentuacao(model.regiao))
            dic.Add("receita_data_abertura", model.receita_data_abertura)
            dic.Add("receita_codigo_atividade", model.receita_codigo_atividade)
            dic.Add("receita_codigo_atividade_sec", model.receita_codigo_atividade_sec)
            dic.Add("receita_codigo_natureza_juridica", model.receita_codigo_natureza_juridica)
            dic.Add("receita_efr", model.receita_efr)
            dic.Add("receita_situacao", model.receita_situacao)
            dic.Add("receita_data_cadastral", model.receita_data_cadastral)
            dic.Add("receita_motivo_cadastral", model.receita_motivo_cadastral)
            dic.Add("receita_situacao_especial", model.receita_situacao_especial)
            dic.Add("receita_data_situacao_especial", model.receita_data_situacao_especial)
            dic.Add("rg", model.rg)
            dic.Add("regime_empresa", model.regime_empresa)

            dic.Add("sobrenome", utilitarios.RemoveAcentuacao(model.sobrenome))
            dic.Add("saldo", utilitarios.FormataMoedaMysql(model.saldo, 2))
            dic.Add("sobrenome_contato", utilitarios.RemoveAcentuacao(model.sobrenome_contato))
            dic.Add("site_social_contato", model.site_social_contato)
            dic.Add("site", model.site)
            dic.Add("senha_portal", model.senha_portal)
            dic.Add("saldo_liquido", utilitarios.FormataMoedaMysql(model.saldo_liquido, 2))
            dic.Add("titulo", model.titulo)
            dic.Add("telefone", model.telefone)
            dic.Add("tipo_cliente", utilitarios.RemoveAcentuacao(model.tipo_cliente))
            dic.Add("tel_fixo_contato", model.tel_fixo_contato)
            dic.Add("tabela_venda", model.tabela_venda)
            dic.Add("telefone_fax", model.telefone_fax)

            dic.Add("uf", utilitarios.RemoveAcentuacao(model.uf))
            dic.Add("ufentrega", utilitarios.RemoveAcentuacao(model.ufentrega))

            dic.Add("valortaxa", utilitarios.FormataMoedaMysql(model.valortaxa, 2))
            dic.Add("valor_maximo", utilitarios.FormataMoedaMysql(model.valor_maximo, 2))

            ' An id of 0 or less means a new record. The id column is not in the dictionary, so an
            ' INSERT never sets it and an UPDATE never changes it.
            If model.id <= 0 Then
                For Each item As KeyValuePair(Of String, Object) In dic
                    campos += item.Key
                    ' Every value, numeric or not, is wrapped in single quotes after escaping. A
                    ' Nothing value becomes '' because Convert.ToString returns an empty string
                    ' for it.
                    valores += $"'{EscaparValorSql(item.Value)}'"
                    ' Adds a separator after every entry except the one whose key equals the last
                    ' key. Keys are distinct, so only the final entry skips it. Example: keys a,
                    ' b, c give campos "a,b,c".
                    If dic.Last.Key <> item.Key Then
                        campos += ","
                        valores += ","
                    End If
                Next
                ' campos and valores are built in the same loop, so the nth column always lines up
                ' with the nth value.
                sql = $"INSERT INTO gw_clientes({campos})VALUES({valores});"
            Else

                For Each item As KeyValuePair(Of String, Object) In dic
                    campos += $"{item.Key}='{EscaparValorSql(item.Value)}'"
                    If dic.Last.Key <> item.Key Then
                        campos += ","
                    End If
                Next
                ' Produces col='value' pairs for every dictionary column, so an update overwrites
                ' all mapped columns with the model's current values, including empty ones.
                sql = $"UPDATE gw_clientes SET {campos} WHERE id={model.id};"
            End If

            ' The result table is ignored; success is only the absence of an exception.
            utilitarios.RealizaConecaoMysqlDataTable(sql)

        Catch ex As Exception
            Throw (ex)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Makes a value fit inside a single-quoted MySQL literal by doubling backslashes first and
    ''' then single quotes. Example: O'Neil\A becomes O''Neil\\A. Nothing becomes an empty string.
    ''' </summary>
    Private Function EscaparValorSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function
#End Region

End Class
