' Persists store and cash-register settings held in the Geral and Caixa objects into MySQL tables,
' chiefly one mirevel row per store and one gw_config_cx row per store and register, and can also
' send the store's delivery configuration to a web service. Each writer first makes sure the
' target row exists, either inline or through VerificaConfiguracaoCadastrada or
' VerificaConfiguracaoCxCadastrada, then issues one UPDATE built by string concatenation through
' the shared utilitarios helper. Methods without a store id parameter resolve it from
' licenca.Cliente(0), loading the licence data on first use. Callers must fill Geral or Caixa
' before calling a writer.
Imports GwEnum.Enuns

Namespace Configuracao
    Partial Public Class Funcoes

        ''' <summary>
        ''' Shared helper that runs every SQL statement here against the PrincipalGw_Mysql
        ''' connection and returns the result as a DataTable.
        ''' </summary>
        Private utilitarios As New CytaRio.Funcoes
        ''' <summary>
        ''' Supplies the current store id through Cliente(0).DadosFiscais.IdLoja. GravaIntegracao
        ''' temporarily repoints it at other stores.
        ''' </summary>
        Private licenca As New GwLicenca.Gw.Licenca()
        ''' <summary>
        ''' Per-register settings. Only IgnorarProdutosEspeciais is written, by SetControleVendas.
        ''' </summary>
        Public Caixa As New cls_caixa
        ''' <summary>
        ''' Store-wide settings that every mirevel writer reads. Its values are taken as they are at
        ''' call time.
        ''' </summary>
        Public Geral As New cls_geral

        ''' <summary>
        ''' Doubles backslashes first and then prefixes single quotes, so the backslashes added for
        ''' quotes are not doubled again. For example, a\b'c becomes a\\b\'c. Nothing gives an empty
        ''' result.
        ''' </summary>
        Private Shared Function EscapaTextoMysql(valor As String) As String
            If valor Is Nothing Then Return String.Empty
            Return valor.Replace("\", "\\").Replace("'", "\'")
        End Function

        ''' <summary>
        ''' Writes the stock default, the three ftp flags, auto payment acceptance, the minimum
        ''' counter value and the table-notification flag for one store. It throws if the mirevel
        ''' row still cannot be read after inserting it.
        ''' </summary>
        Sub GravaControleInterno(idlojaConfig As Long)

            Try

                ' This ensures a mirevel row exists for the store. It inserts one when
                ' missing and reads it back so that the throw below fires if the insert did not
                ' take.
                Dim dtConfig As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from mirevel where idloja='" & idlojaConfig & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                If dtConfig.Rows.Count <= 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("insert into mirevel (idloja) values ('" & idlojaConfig & "')", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                    dtConfig = utilitarios.RealizaConecaoMysqlDataTable("select id from mirevel where idloja='" & idlojaConfig & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                End If

                If dtConfig.Rows.Count <= 0 Then Throw New Exception("Erro ao gravar as configurações!")

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set estoque_padrao='" & Geral.EstoquePadrao & "',ftp1=" & Geral.FechamentoFtp1 & ",ftp2=" & Geral.FechamentoFtp2 & ",ftp3=" & Geral.FechamentoFtp3 & ",auto_aceitar_pagamento=" & Geral.AutoAceitarPagamento & ",valor_minimo='" &
                                                         utilitarios.FormataMoedaMysql(Convert.ToDouble(Geral.ValorMinimoBalcaoAuto), 2, True) & "',auto_atendimento_notifica_baixa_na_mesa=" & IIf(Geral.AutoAtendimentoNotificaTabletsBaixaNaMesa = True, 1, 0) & " where idloja='" & idlojaConfig & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

            Catch ex As Exception
                ' Rethrows to the caller. No rollback is attempted, so a row inserted above stays
                ' in place.
                Throw ex
            End Try

        End Sub

        ''' <summary>
        ''' Saves the entrance-control and card/table options for a store after
        ''' VerificaConfiguracaoCadastrada guarantees the mirevel row exists.
        ''' </summary>
        Sub SetControleMesaCartao(idLoja As Long)

            Try
                Me.VerificaConfiguracaoCadastrada(idLoja)

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set portaria_obrigar_entrada=" & Geral.PortariaObrigarEntrada & ",portaria_receber_entrada=" & Geral.PortariaRecebimentoObrigatorio & ",portaria_obrigar_doc=" & Geral.PortariaObrigatorioDocumento & ",cartao_qtd_pessoas=" & Geral.CartaoVisualizarQtdPessoas & ",senha_mesa_cartao_nao_finalizado=" & Geral.Senha_produto_nao_finalizado_mesa_cartao & " where idloja='" & idLoja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Saves the receipt, tab, product-listing layout and module-description options for a
        ''' store. Only DescricaoModulo is passed through EscapaTextoMysql.
        ''' </summary>
        Sub GravarVendas(idloja As Long)
            Try
                Me.VerificaConfiguracaoCadastrada(idloja)

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set recibo_balcao=" & Geral.ReciboBalcao & ",recibo_mesa=" & Geral.ReciboMesa & ",recibo_cartao=" & Geral.ReciboCartao & ",recibo_delivery=" & Geral.ReciboDelivery & ",pendura_padrao_sem_debito=" & Geral.PenduraNaoDebito & ",layout_lista_lancamento_produtos='" & Geral.LayoutListagemProdutoLancamento &
                                                         "',recibo_exibir_modulo=" & Geral.ReciboExibirModulo & ",recibo_exibir_codigo_barras=" & Geral.ReciboExibirCodigoBarras & ",descricao_modulo='" & EscapaTextoMysql(Geral.DescricaoModulo) & "',destacar_auto_producao=" & Geral.DestacarPedidoAutoAtendimentoProducao & ",transferencia_imprimir_resumo_producao=" & Geral.Imprimir_transferencia_producao & " where idloja='" & idloja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
            Catch ex As Exception
                ' A bare Throw rethrows the same exception object to the caller.
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Saves the financial lock and permission options. It creates and re-reads the mirevel row
        ''' like GravaControleInterno, but throws only on the branch where it had to insert.
        ''' </summary>
        Sub GravarGeral(idloja As Long)

            Try

                Dim dtb As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from mirevel where idloja='" & idloja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                If dtb.Rows.Count = 0 Then

                    utilitarios.RealizaConecaoMysqlDataTable("insert into mirevel (idloja) values ('" & idloja & "')", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

                    dtb = utilitarios.RealizaConecaoMysqlDataTable("select id from mirevel where idloja='" & idloja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                    If dtb.Rows.Count = 0 Then Throw New Exception("Erro ao realizar a gravação do config!")
                End If

                ' The UPDATE targets the row by its id from dtb rather than by idloja. If a store
                ' has several mirevel rows, only the first one returned is changed.
                ' FinanceiroTravaModelo is stored as its ToString text.
                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set financeiro_permitir_comissao=" & Geral.FinanceiroContasAddComissao & ",financeiro_competencia_menor='" & Geral.FinanceiroTravaCompetenciaMenor &
                                                         "',financeiro_competencia_maior='" & Geral.FinanceiroTravaCompetenciaMaior & "',financeiro_vencimento_menor='" & Geral.FinanceiroTravaVencimentoMenor & "',financeiro_vencimento_maior='" & Geral.FinanceiroTravaVencimentoMaior &
                                                         "',financeiro_baixa_menor='" & Geral.FinanceiroTravaCaixaMenor & "',financeiro_baixa_maior='" & Geral.FinanceiroTravaCaixaMaior & "',financeiro_modelo_trava='" & Geral.FinanceiroTravaModelo.ToString &
                                                         "',permitir_plano_pai=" & Geral.FinanceiroPermitirPlanoConta & ",excluir_pagamento_conciliacao=" & Geral.FinanceiroPermitirExcluirPagamento &
                                                         ",nao_permitir_data_emissao_superior=" & Geral.NaoPermitirDataEmissaoFutura & ",financeiro_relatorio_simulado=" & Geral.FinanceiroRelatorioSimulado & ",financeiro_permitir_altera_contas_vinculadas=" & Geral.Financeiro_permitir_alterar_contas_vinculadas &
                                                         " where id='" & dtb.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")


            Catch ex As Exception
                Throw ex
            End Try


        End Sub

        ''' <summary>
        ''' Saves the backup schedule, destinations, FTP credentials and error-contact settings for
        ''' a store, stamping BackupUltimo before the write.
        ''' </summary>
        Sub GravarBackup(idloja As Long)
            Try

                ' Sets the last-backup value to today's date joined with the hour, minute and
                ' second of BackupHoraInicio, none of them zero-padded. For example, a start of
                ' 02:05:00 yields today's date followed by 2:5:0. Both times are then formatted by
                ' FormataDataHoraMysql.
                Geral.BackupUltimo = (DateTime.Now.Date & " " & Geral.BackupHoraInicio.Hour & ":" & Geral.BackupHoraInicio.Minute & ":" & Geral.BackupHoraInicio.Second)

                Dim dtb As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from mirevel where idloja='" & idloja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                If dtb.Rows.Count = 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("insert into mirevel (idloja) values ('" & idloja & "')", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

                    dtb = utilitarios.RealizaConecaoMysqlDataTable("select id from mirevel where idloja='" & idloja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                    If dtb.Rows.Count = 0 Then Throw New Exception("Erro ao realizar a gravação do config!")
                End If

                ' Directory paths have backslashes swapped for forward slashes before escaping, so
                ' stored paths carry no backslashes. The row is again targeted by the id read
                ' above.
                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set backup_hora_inicial='" & utilitarios.FormataDataHoraMysql(Geral.BackupHoraInicio) & "',backup_ultimo='" & utilitarios.FormataDataHoraMysql(Geral.BackupUltimo) &
                                                         "',backup_copia='" & EscapaTextoMysql(Replace(Geral.BackupCopia, "\", "/")) & "',backup_ftp_ativa=" & Geral.BackupFtpAtivo & ",backup_ftp_caminho='" & EscapaTextoMysql(Geral.BackupFtpUrl) & "',backup_ftp_user='" & EscapaTextoMysql(Geral.BackupFtpUser) & "',backup_ftp_password='" & EscapaTextoMysql(Geral.BackupFtpPassWord) &
                                                         "',backup_erro_ativa=" & Geral.BackupLogAtivo & ",backup_erro_ddd='" & EscapaTextoMysql(Geral.BackupErroDdd) & "',backup_erro_telefone='" & EscapaTextoMysql(Geral.BackupErroTelefone) & "',backup_erro_email='" & EscapaTextoMysql(Geral.BackupErroEmail) & "',backup_log_ativa=" & Geral.BackupLogAtivo & ",backup_ftp_porta='" & Geral.BackupFtpPorta & "',backup_nao_realizar_content=" & Geral.BackupNaoRealizarContent & ",backup_diretorio_padrao='" & EscapaTextoMysql(Replace(Geral.BackupDiretorioPadrao, "\", "/")) & "',backup=" & Geral.Backup & " where id='" & dtb.Rows(0)("id") & "'",
                                                         CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Gathers the store's configuration tables into one DataSet and sends it through
        ''' GerenciadorWebEnviaDadosProvedor. Each table is named after its source table.
        ''' </summary>
        Sub DeliveryGravaConfiguracoes()

            Try
                Dim ds As New DataSet
                Dim dt As New DataTable

                ' Loads licence data only when no client is cached. Later calls reuse Cliente(0).
                If Not licenca.Cliente.Count > 0 Then licenca.ObterDadosLicenca()

                dt = utilitarios.RealizaConecaoMysqlDataTable("select * from mirevel where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                ' A missing mirevel row stops the send before anything is transmitted.
                If dt.Rows.Count <= 0 Then Throw New Exception("Nenhuma configuração encontrada!")
                dt.TableName = "mirevel"
                ds.Tables.Add(dt)

                dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_delivery_area where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                ' Service areas are required: with no non-deleted gw_config_delivery_area rows,
                ' the method throws.
                If dt.Rows.Count <= 0 Then Throw New Exception("Nenhum mapa de atendimento encontrado!")
                dt.TableName = "gw_config_delivery_area"
                ds.Tables.Add(dt)

                ' Distance rows are optional. This table is added even when it has no rows.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_delivery_km where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                dt.TableName = "gw_config_delivery_km"
                ds.Tables.Add(dt)

                dt = utilitarios.RealizaConecaoMysqlDataTable($"SELECT * FROM gw_mobile_empresas_config WHERE idloja={licenca.Cliente(0).DadosFiscais.IdLoja}", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                ' The mobile company config is added only when it has rows, so the DataSet may
                ' hold three or four tables.
                If dt.Rows.Count > 0 Then
                    dt.TableName = "gw_mobile_empresas_config"
                    ds.Tables.Add(dt)
                End If

                ' GetAwaiter.GetResult blocks until the send completes. A False result is reported
                ' with the helper's Ocorrencia text as the message.
                If Not utilitarios.GerenciadorWebEnviaDadosProvedor(ds, CytaRio.SetorEnvioFechamentoEnum.GwFechamentoConfiguracao, False, 0, Nothing).GetAwaiter.GetResult Then Throw New Exception(utilitarios.Ocorrencia)

            Catch ex As Exception
                ' Re-raises as a plain Exception carrying only the message. Callers lose the
                ' original exception type and stack.
                Throw New Exception(ex.Message)
            End Try

        End Sub

        ''' <summary>
        ''' Stores the map key (escaped) and the map option's ToString text on the licence store's
        ''' mirevel row.
        ''' </summary>
        Sub GravaChaveGoogleMaps()

            Try

                ' Recreates the helper if the field has been cleared, so the UPDATE below has an
                ' instance to call.
                If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes

                If Not licenca.Cliente.Count > 0 Then licenca.ObterDadosLicenca()

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set mapa_key='" & EscapaTextoMysql(Geral.MapaChave) & "',mapa_opcao='" & Geral.MapaOpcao.ToString() & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Stores the order-print layout name and the separate-observation flag for the licence
        ''' store.
        ''' </summary>
        Sub GravaLayoutImpressaoPedido()

            Try
                Dim layout As String = ""

                If Not licenca.Cliente.Count > 0 Then licenca.ObterDadosLicenca()

                ' Layout1, Layout2 and Layout3 map to the fixed texts LAYOUT1, LAYOUT2 and
                ' LAYOUT3. Any other value is stored under its enum name, so Layout2 gives LAYOUT2
                ' and an unlisted member gives its declared name.
                Select Case Geral.LayoutImpressaoPedido
                    Case ModeloImpressaoPedido.Layout1 : layout = "LAYOUT1"
                    Case ModeloImpressaoPedido.Layout2 : layout = "LAYOUT2"
                    Case ModeloImpressaoPedido.Layout3 : layout = "LAYOUT3"

                    Case Else : layout = Geral.LayoutImpressaoPedido.ToString
                End Select

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set layout_impressao_pedido='" & layout & "',observacao_separada=" & Geral.ObservacaoSeparada & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Saves the ERP and BI export settings. When BI export is on, it also replaces the store's
        ''' Financeiro list in gw_lojas_selecao with the stores listed in Geral.BiLojas.
        ''' </summary>
        Sub GravaIntegracao()

            Try

                If Not licenca.Cliente.Count > 0 Then licenca.ObterDadosLicenca()

                ' The own store id is captured before the loop, because AlteraDadosEmpresa changes
                ' what Cliente(0) describes. The id is used both for the idloja column and to
                ' switch back afterwards.
                Dim idLoja As Integer = licenca.Cliente(0).DadosFiscais.IdLoja

                Me.VerificaConfiguracaoCadastrada(licenca.Cliente(0).DadosFiscais.IdLoja)

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set erp_entidade='" & EscapaTextoMysql(Geral.ErpEntidade) & "',erp_usuario='" & EscapaTextoMysql(Geral.ErpUsuario) & "',erp_senha='" & EscapaTextoMysql(Geral.ErpSenha) & "',integracao_empresa='" & Geral.ErpSoftware.ToString & "',integracao=" & Geral.ErpIntegracao &
                                                         ",bi_habilita=" & Geral.BiHabitadoExportacao & ",bi_diretorio='" & EscapaTextoMysql(Geral.BiDiretorio) & "',bi_arquivo_acumulado=" & Geral.BiArquivoAcumulado & ",bi_diretorio_compras='" & EscapaTextoMysql(Geral.BiDiretorioCompras) & "',bi_diretorio_contas='" & EscapaTextoMysql(Geral.BiDiretorioContas) &
                                                         "',erp_data_base='" & Geral.ErpDataBase.ToString & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

                If Geral.BiHabitadoExportacao Then

                    ' BiLojas is a semicolon-separated list of store ids. Each entry is trimmed
                    ' before use.
                    Dim lojas() As String = Split(Geral.BiLojas, ";")

                    If lojas.Length > 0 Then

                        ' Deletes the existing Financeiro selection first, so the inserts that
                        ' follow become the whole list rather than adding to it.
                        utilitarios.RealizaConecaoMysqlDataTable("delete from gw_lojas_selecao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and setor='" & SetorLojaSelecionada.Financeiro.ToString & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

                        For Each item In lojas

                            item = Trim(item)

                            ' Points the licence at the selected store, so the Cliente(0) names
                            ' read in the INSERT belong to that store.
                            licenca.AlteraDadosEmpresa(item)

                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_lojas_selecao (idloja,fantasia,idloja_selecao,fantasia_selecao, razao_selecao, setor)values ('" & idLoja & "','" & EscapaTextoMysql(licenca.Cliente(0).DadosFiscais.Fantasia) & "','" & EscapaTextoMysql(item) & "','" & EscapaTextoMysql(licenca.Cliente(0).DadosFiscais.Fantasia) & "','" & EscapaTextoMysql(licenca.Cliente(0).DadosFiscais.RazaoSocial) &
                                                                     "','" & SetorLojaSelecionada.Financeiro.ToString & "')", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                        Next

                        ' Switches the licence back to the own store once all selections are
                        ' inserted. Later code reading Cliente(0) depends on this.
                        licenca.AlteraDadosEmpresa(idLoja)
                    End If
                End If

            Catch ex As Exception
                Throw ex
            End Try

        End Sub

        ''' <summary>
        ''' Saves the ignore-special-products flag for one register of a store, creating its
        ''' gw_config_cx row first if needed.
        ''' </summary>
        Sub SetControleVendas(idLojaConfig As Long, numeroCaixa As Long)

            Try

                Me.VerificaConfiguracaoCxCadastrada(idLojaConfig, numeroCaixa)

                utilitarios.RealizaConecaoMysqlDataTable("update gw_config_cx set ignorar_especiais=" & Caixa.IgnorarProdutosEspeciais & " where idloja='" & idLojaConfig & "' and numero_caixa='" & numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Inserts a gw_config_cx row keyed by store and register number when none exists. It does
        ''' not re-read the row to confirm the insert.
        ''' </summary>
        Sub VerificaConfiguracaoCxCadastrada(idLojaConfig As Long, numeroCaixa As Long)

            Try

                Dim dtConfig As DataTable
                dtConfig = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_config_cx where idloja='" & idLojaConfig & "' and numero_caixa='" & numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

                If dtConfig.Rows.Count = 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_config_cx (idloja,numero_caixa) values ('" & idLojaConfig & "','" & numeroCaixa & "')", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                End If

            Catch ex As Exception
                Throw ex
            End Try

        End Sub

        ''' <summary>
        ''' Inserts a bare mirevel row for the store when none exists, so later UPDATEs by idloja
        ''' have a row to change. Unlike GravaControleInterno, it does not read the row back.
        ''' </summary>
        Sub VerificaConfiguracaoCadastrada(idLojaConfig As Long)

            Try

                Dim dtConfig As DataTable
                dtConfig = utilitarios.RealizaConecaoMysqlDataTable("select id from mirevel where idloja='" & idLojaConfig & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

                If dtConfig.Rows.Count = 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("insert into mirevel (idloja) values ('" & idLojaConfig & "')", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")
                End If

            Catch ex As Exception
                Throw ex
            End Try

        End Sub

        ''' <summary>
        ''' Stores the digital menu's main subgroup for the licence store.
        ''' </summary>
        Sub GravaCardapioDigital()

            Try
                If Not licenca.Cliente.Count > 0 Then licenca.ObterDadosLicenca()

                ' An empty subgroup is rejected before any write, leaving the stored value
                ' unchanged.
                If Geral.CardapioDigitalSubgrupo = "" Then Throw New Exception("SubGrupo inválido!")

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set ecommerce_subgrupo_principal='" & EscapaTextoMysql(Geral.CardapioDigitalSubgrupo) & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Records the table self-service state from isParar together with the database timestamp
        ''' and the operator's code and name. There is no existence check here, so a store without a
        ''' mirevel row is left unchanged.
        ''' </summary>
        Sub GravaAutoAtendimento(idLoja As Long, isParar As Boolean, codigoOperador As Long, nomeOperador As String)
            Try

                utilitarios.RealizaConecaoMysqlDataTable("update mirevel set auto_atendimento_mesa=" & isParar & ",datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscapaTextoMysql(nomeOperador) & "' where idloja='" & idLoja & "'", CytaRio.TipoConexaoBancoDados.PrincipalGw_Mysql, String.Empty, "evrafen")

            Catch ex As Exception
                Throw ex
            End Try
        End Sub
    End Class
End Namespace
