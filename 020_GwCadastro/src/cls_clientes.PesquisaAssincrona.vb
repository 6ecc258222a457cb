' Reads and writes customer data in the local MySQL database asynchronously: it saves a "pendura"
' group record for a company customer, searches customers by several criteria and finds a customer
' through the general contacts phone table. The methods share instance state. _codigoCliente
' selects the customer for the group save and the PENDURA_GRUPO search, and the phone lookup may
' overwrite it. _dddPesquisa and _telefonePesquisa must be set before the phone lookup. Option
' Compare Text makes the string comparisons below case-insensitive. Failures are rethrown as a
' plain Exception that carries only the original message.
Option Compare Text

Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Windows.Forms
Imports GwAutomacaoNfcDll.GwAutomacaoNfc
Imports GwEnum
Imports GwUtil.cls_log
Imports CytaRio.cls_utilitarios
Imports Newtonsoft.Json

Partial Public Class cls_clientes

    ''' <summary>
    ''' Finds or creates the gw_penduras_grupo row keyed by store id, company code and normalized
    ''' group name, then overwrites its descriptive columns. It returns True when every step
    ''' completes; any failure reaches the caller as an exception instead of False.
    ''' </summary>
    Public Async Function PenduraGrupoGravar(codigoClienteGrupo As Long, grupoPendura As String, limitePendura As Decimal, codigoOperadorGrupo As Long, nomeOperadorGrupo As String) As Task(Of Boolean)
        Try
            Dim dt As New DataTable

            ' License data is loaded on demand because Cliente(0) supplies the store id, cash
            ' register number and store names used below.
            If licenca.Cliente.Count <= 0 Then
                Await licenca.ObterDadosLicencaAsync()
            End If

            ' RemoveAcentuacao runs first, then UCase and Trim, so the same name typed in a
            ' different letter case or with extra edge spaces maps to the same stored group.
            grupoPendura = Trim(UCase(utilitarios.RemoveAcentuacao(grupoPendura, False, True, 0, False, False, False, False, False)))

            ' The check follows the trim, so a name made only of spaces is rejected too.
            If grupoPendura = "" Then
                Throw New Exception("Grupo informado inválido!")
            End If

            ' The code and store are placed in instance state before
            ' CarregaVariavelCliente(CODIGO). The final update writes _nome and _sobrenome as the
            ' company's names, so this load must succeed first.
            Me._codigoCliente = codigoClienteGrupo
            Me._idLoja = Me.licenca.Cliente(0).DadosFiscais.IdLoja

            If Me.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) = False Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If

            If licenca.Cliente.Count <= 0 Then
                Await licenca.ObterDadosLicencaAsync()
            End If

            ' Looks for a non-deleted group row with the same store, company and normalized name.
            dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras_grupo where excluido=0 and idloja='" & Me.licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_empresa='" & codigoClienteGrupo & "' and pendura_grupo='" & EscaparValorSql(grupoPendura) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "")

            Dim idRegistro As Long

            If dt.Rows.Count > 0 Then
                idRegistro = dt.Rows(0)("id")
            Else
                ' The insert sets only the key columns. The same select then runs again to read
                ' back the new row's id.
                Await utilitarios.RealizaConecaoMysqlDataTableAsync("insert into gw_penduras_grupo (idloja,codigo_empresa,pendura_grupo) values('" & Me.licenca.Cliente(0).DadosFiscais.IdLoja & "','" & codigoClienteGrupo & "','" & EscaparValorSql(grupoPendura) & "')", CytaRio.TipoConexaoBancoDados.LOCAL, "")

                dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_penduras_grupo where excluido=0 and idloja='" & Me.licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_empresa='" & codigoClienteGrupo & "' and pendura_grupo='" & EscaparValorSql(grupoPendura) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "")

                ' If the row can't be read back, the method stops before any update is attempted.
                If dt.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar os dados do grupo da pendura!")
                End If

                idRegistro = dt.Rows(0)("id")
            End If

            ' The update runs for both new and existing rows, so saving an existing group again
            ' refreshes its limit, operator and timestamp. The limit is formatted for MySQL with 2
            ' decimal places.
            Await utilitarios.RealizaConecaoMysqlDataTableAsync("update gw_penduras_grupo set numero_caixa='" & Me.licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',fantasia='" & EscaparValorSql(Me.licenca.Cliente(0).DadosFiscais.Fantasia) & "',razao_social='" & EscaparValorSql(Me.licenca.Cliente(0).DadosFiscais.RazaoSocial) & "',fantasia_empresa='" & EscaparValorSql(Me._nome) & "',razao_social_empresa='" & EscaparValorSql(Me._sobrenome) & "',limite='" & utilitarios.FormataMoedaMysql(limitePendura, 2, True) & "',codigo_operador='" & codigoOperadorGrupo & "',nome_operador='" & EscaparValorSql(nomeOperadorGrupo) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "")

            Return True
        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack trace are not passed
            ' on.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one select over gw_clientes using a fixed column list, chosen by the search option,
    ''' and returns the resulting table. The table may be empty; only BLOQUEADOS ignores
    ''' criterioPesquisa.
    ''' </summary>
    Public Async Function PesquisaClienteAsync(opcao As OpcaoPesquisaCliente, criterioPesquisa As String) As Threading.Tasks.Task(Of DataTable)
        Try
            Dim dt As New DataTable
            Dim listaId As New List(Of Integer)
            Dim dtTemp As New DataTable
            ' Every search except BLOQUEADOS, which orders by last change, ends with this
            ' ordering.
            Dim semData_AtualizacaoAnda As String = " order by id asc"

            Dim strCampos As String = "id,titulo,nome,sobrenome,cep,endereco,numero,complemento,referencia,bairro,cidade,estado,uf,dddfixo,telefone,dddcel,celular,email,observacao,data_aniversario,data_cadastro,data_alteracao,codigo_operador,nome_operador,latlog,idloja,numero_caixa,distancia,letras,idlojaentrega,dia,mes,valortaxa,automatico,cpf,desativado,saldo,revenda,atualizado,tipo_cliente,inscricao_estadual,inscricao_municipal,ins_est_sub_trib,nome_contato,sobrenome_contato,dddfixo_contato,tel_fixo_contato,ramal_fixo_contato,ddd_cel_contato,celular_contato,email_contato,site_social_contato,site,plano1,plano2,plano3,plano4,senha_portal,mal_direta,numero_matricula,alterar_endereco,cepentrega,enderecoentrega,numeroentrega,complementoentrega,referenciaentrega,bairroentrega,cidadeentrega,estadoentrega,ufentrega,link_ativo,novo,codigo_vendedor,nome_vendedor,cargo,ramo_atividade,email_financeiro,email_administrativo,id_revenda,fantasia_revenda,razao_revenda,chave_sistema,dia_vencimentogw,manutencao_gw,lat,lng,cnae,cpf_adm,data_aniversarionew,aceitar_negativo,valor_maximo,saldo_liquido,id_empresa_convenio,razao_social_convenio,facebook,facebook_completo,facebook_token,facebook_id,categoria,possui_delivery,regiao,indicador_ie,receita_data_abertura,receita_codigo_atividade,receita_codigo_atividade_sec,receita_codigo_natureza_juridica,receita_efr,receita_situacao,receita_data_cadastral,receita_motivo_cadastral,receita_situacao_especial,receita_data_situacao_especial,chave_sat,tabela_venda,plano1despesa,plano2despesa,plano3despesa,plano4despesa,ddd_fax,telefone_fax,consumidor_final,distancia_texto,distancia_tempo,delivery_tabela,delivery_numero,nome_arquivo_layout,rg,foto,qtd_pedidos,numero_pedido,datahora_ultimo_pedido,data_ultimo_pedido,cliente_gw,pendura_limite,nome_completo,motivo_desativacao,biometria_caminho,ifood_id,numero_matricula_dependente,pendura_grupo,codigo_cliente,regime_empresa,cadastro_fidelidade"
            Dim strConcat As String = ",concat(nome ,' ',sobrenome) as nome_completo,concat('Cep: ',cep,' End: ',endereco,' Nº: ',numero,' Bairro: ',bairro,' Cidade: ',cidade,' Uf: ',uf) as endereco_completo,concat(dddfixo,' ',telefone) as telefone_completo"

            ' ENDERECO builds its own table-qualified concat expressions, so these unqualified
            ' ones are added only for the other options.
            If opcao <> OpcaoPesquisaCliente.ENDERECO Then
                strCampos &= strConcat
            End If

            Select Case opcao

                Case OpcaoPesquisaCliente.BLOQUEADOS
                    dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and desativado=1 order by data_alteracao desc", CytaRio.TipoConexaoBancoDados.LOCAL, "")

                Case OpcaoPesquisaCliente.PENDURA_GRUPO
                    ' The convenio company id comes from _codigoCliente, not from
                    ' criterioPesquisa. The criterion is appended as raw SQL, so callers pass
                    ' either an empty string or extra conditions that begin with a space and
                    ' "and".
                    dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and id_empresa_convenio='" & Me._codigoCliente & "'" & criterioPesquisa & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "")

                Case OpcaoPesquisaCliente.CODIGO
                    dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and id='" & EscaparValorSql(criterioPesquisa) & "'" & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "")

                Case OpcaoPesquisaCliente.CPF_CNPJ
                    dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and cpf like '%" & EscaparValorSql(criterioPesquisa) & "%'" & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "")

                Case OpcaoPesquisaCliente.IDENTIFICACAO
                    dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and numero_matricula like '%" & EscaparValorSql(criterioPesquisa) & "%'" & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "")

                Case OpcaoPesquisaCliente.NOME, OpcaoPesquisaCliente.NOME_COMPLETO
                    ' Both OR branches repeat excluido=0, so deleted rows are excluded whichever
                    ' column matches. In WHERE, nome_completo is the stored column, because MySQL
                    ' does not resolve select aliases there.
                    dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and nome_completo like '%" & EscaparValorSql(criterioPesquisa) & "%' or (excluido=0 and nome like '%" & EscaparValorSql(criterioPesquisa) & "%')" & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "")

                Case OpcaoPesquisaCliente.SOBRENOME
                    dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and sobrenome like '%" & EscaparValorSql(criterioPesquisa) & "%'" & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "")

                Case OpcaoPesquisaCliente.TELEFONE
                    Dim obterCodigo As Integer
                    ' The phone search gets matching customer ids from the contacts table and runs
                    ' one query per id, merging the rows into dt. With no ids the result is an
                    ' empty table, and an id returned twice gives two rows.
                    listaId = ObterCodigoDoClienteNosContatosGeraisParaPesquisas(OpcaoPesquisaCliente.TELEFONE, criterioPesquisa, SetorCadadstroContatoTelefonicoEnum.CLIENTES)

                    For obterCodigo = 0 To listaId.Count - 1
                        dtTemp = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select " & strCampos & " from gw_clientes where excluido=0 and id='" & listaId(obterCodigo) & "'" & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "")
                        dt.Merge(dtTemp)
                    Next

                Case OpcaoPesquisaCliente.ENDERECO
                    Dim dt_clientes_endereco As DataTable
                    Dim dt_clientes As DataTable
                    Dim columnsClientesEndereco As DataColumnCollection
                    Dim columnsClientes As DataColumnCollection

                    ' One row from each table is read only to get their column lists; these calls
                    ' are synchronous.
                    dt_clientes_endereco = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_clientes_endereco LIMIT 0,1", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    dt_clientes = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_clientes LIMIT 0,1", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    ' With no address rows, the result is an empty table that has no columns.
                    If dt_clientes_endereco.Rows.Count <= 0 Then
                        Return New System.Data.DataTable
                    End If

                    columnsClientesEndereco = dt_clientes_endereco.Columns
                    columnsClientes = dt_clientes.Columns

                    Dim array = strCampos.Split(",")
                    strCampos = ""

                    ' Columns found in both tables (except excluido) are aliased with an endereco_
                    ' prefix so they don't clash with the customer's own columns, e.g. cep becomes
                    ' gw_clientes_endereco.cep as endereco_cep.
                    For Each column As DataColumn In columnsClientesEndereco
                        If columnsClientes.Contains(column.ColumnName) And column.ColumnName <> "excluido" Then
                            strCampos = strCampos & "gw_clientes_endereco." & column.ColumnName & " as endereco_" & column.ColumnName & ","
                        End If
                    Next

                    ' The base customer columns are qualified with gw_clientes. The stored
                    ' nome_completo column is skipped because it is replaced by the concat alias
                    ' added below.
                    For Each campo In array
                        If campo <> "nome_completo" Then
                            Dim campotemp = "gw_clientes." & campo & " as " & campo
                            strCampos = strCampos & campotemp & ","
                        End If
                    Next

                    strCampos &= "concat(gw_clientes.nome ,' ',gw_clientes.sobrenome) as nome_completo,"
                    strCampos &= "concat(gw_clientes.dddfixo,' ',gw_clientes.telefone) as telefone_completo,"
                    ' In this search the full address text is built from the address table, not
                    ' from the customer's main address.
                    strCampos &= "concat('Cep: ',gw_clientes_endereco.cep,' End: ',gw_clientes_endereco.endereco,' Nº: ',gw_clientes_endereco.numero,' Bairro: ',gw_clientes_endereco.bairro,' Cidade: ',gw_clientes_endereco.cidade,' Uf: ',gw_clientes_endereco.uf) as endereco_completo,"
                    ' Removes the trailing comma left by the appends above.
                    strCampos = strCampos.TrimEnd(",")

                    licenca.ObterDadosLicenca()
                    ' Because the WHERE filters on gw_clientes_endereco columns, only customers
                    ' with a matching address row for the current store are returned. Grouping by
                    ' nome_completo leaves one row per distinct name.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT " & strCampos & " FROM gw_clientes LEFT JOIN gw_clientes_endereco ON gw_clientes.id=gw_clientes_endereco.codigo_cliente WHERE gw_clientes_endereco.endereco LIKE '%" & EscaparValorSql(criterioPesquisa) & "%' AND gw_clientes_endereco.excluido=0 AND gw_clientes_endereco.idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " AND gw_clientes.excluido=0 group by nome_completo" & semData_AtualizacaoAnda, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                Case Else
                    ' Any option without a branch above ends up here.
                    Throw New Exception("Opção de pesquisa não homologado!")
            End Select

            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the phone in gw_contatos_gerais. It returns the contact row id when
    ''' retornarIdRegistro is True, the customer code (codigo_setor) when it is False, and 0 when
    ''' nothing matches.
    ''' </summary>
    Public Async Function PesquisaClientePeloContatoTelefonesAsync(Optional retornarIdRegistro As Boolean = True, Optional IncluirBuscaPorCodigoDoCliente As Boolean = False) As Task(Of Integer)
        Try

            Dim dt = New DataTable
            ' Saved before any query, so the caller's customer code can be restored at the end
            ' when the search is restricted to that customer.
            Dim codigoClientePendura As Long = Me._codigoCliente
            Dim strCriterio = " ddd='" & EscaparValorSql(Me._dddPesquisa) & "' AND telefone='" & EscaparValorSql(Me._telefonePesquisa) & "' AND excluido=0"

            If IncluirBuscaPorCodigoDoCliente Then
                ' The restricted form also requires the row to belong to the current customer in
                ' the CLIENTES sector.
                strCriterio = " ddd='" & EscaparValorSql(Me._dddPesquisa) & "' AND telefone='" & EscaparValorSql(Me._telefonePesquisa) & "' AND codigo_setor=" & Me._codigoCliente & " AND excluido=0 AND descricao_setor='CLIENTES'"
            End If

            ' Validation comes after the criterion is built but before any query runs.
            If Me._dddPesquisa = "" Then
                Throw New Exception("Ddd não foi informado!")
            End If

            If Me._telefonePesquisa = "" Then
                Throw New Exception("Telefone não foi informado!")
            End If

            dt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select id,codigo_setor from gw_contatos_gerais where" & strCriterio, CytaRio.TipoConexaoBancoDados.LOCAL, "")

            If dt.Rows.Count > 0 Then

                ' The first returned row is used, and the query has no ordering. In id mode
                ' _codigoCliente is kept when the search was restricted to a positive code;
                ' otherwise it is taken from codigo_setor. The code-only mode leaves instance
                ' state unchanged.
                If retornarIdRegistro Then

                    If IncluirBuscaPorCodigoDoCliente And codigoClientePendura > 0 Then
                        Me._codigoCliente = codigoClientePendura
                    Else
                        Me._codigoCliente = dt.Rows(0).Item("codigo_setor")
                    End If

                    Return dt.Rows(0).Item("id")
                End If

                Return dt.Rows(0).Item("codigo_setor")
            End If

            Return 0

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces text for use inside single-quoted SQL literals: a single quote becomes two, so
    ''' O'Brien becomes O''Brien, and each backslash is doubled. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function EscaparValorSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
