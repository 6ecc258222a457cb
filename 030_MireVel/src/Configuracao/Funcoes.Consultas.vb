' Reads the current store's printer, sales-module, iFood and delivery settings from the local
' MySQL database and turns them into objects or tables for the rest of the program. Most queries
' take the store id and till number from licenca.Cliente(0), so the methods that use it load the
' license themselves when licenca.Cliente is empty. ObterConfiguracaoImpressorPorSetor and
' CarregaModulosVendasHabilitados also call ObterConfiguracao first, so the till and general
' settings are refreshed before the printer query runs or the module table is built. Most methods
' rethrow errors as a new plain Exception that carries only the message, so callers cannot tell
' kinds of failure apart by type.
Imports GwLicenca.Gw
Imports CytaRio
Imports GwEnum

Namespace Configuracao
Partial Public Class Funcoes

    ''' <summary>
    ''' Prepares text to be pasted between single quotes in the SQL below. Backslashes are doubled
    ''' first, then each quote is doubled, so O'Bar\1 becomes O''Bar\\1. Only values that come from
    ''' the request pass through here; store id and till number come from the license and are
    ''' concatenated as they are.
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Picks one query from the pair (request sector, printer role) and maps the first row it
    ''' returns into a cls_dados_impressora. The master printer is always filled; copy and
    ''' contingency printers are filled only for some roles. A pair with no query, or a query that
    ''' returns no rows, ends in the "Local informado não configurado" exception.
    ''' </summary>
    Public Function ObterConfiguracaoImpressorPorSetor(dadosPesquisa As cls_dados_consulta_impressora, Optional ByVal peloNumeroCaixaPassado As Boolean = False) As cls_dados_impressora
        Try

            ' AndAlso makes ObterDadosLicenca run only when no client is loaded yet; the method
            ' throws if that load fails.
            If licenca.Cliente.Count <= 0 AndAlso Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            ' Runs on every call, so the till and general settings are re-read each time before
            ' the printer lookup.
            If Not ObterConfiguracao Then Throw New Exception("Não foi possível obter os dados da configuração!")

            ' Starts empty, so any sector pair not matched below reaches the row check with zero
            ' rows and throws.
            Dim dtDados As New DataTable
            Dim Retorno As New cls_dados_impressora
            Select Case dadosPesquisa.SetorSolicitacao
                Case MireVel.SetorSolicitacaoImpressaoEnum.CAIXA

                    Select Case dadosPesquisa.SetorOperacaoImpressao

                        Case MireVel.SetorOperacaoImpressaoEnum.CAIXA
                            ' The till printer comes from gw_config_cx. Its columns are aliased to
                            ' the *_master names so that the shared mapping below reads the same
                            ' column names whatever table the row came from.
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select ip_caixa as ip_master,modelo_cx as modelo_master,bip_caixa as bip_master,espaco_caixa as espaco_master,bip_copia,espaco_copia,bip_contingencia,espaco_contingencia,bip_boqueta,espaco_boqueta,comunicacao_caixa as comunicacao_master,impressora_colunas from gw_config_cx where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        Case MireVel.SetorOperacaoImpressaoEnum.BOQUETA
                            ' The boqueta printer row is chosen by the request's module, and
                            ' deleted rows are left out. This query also returns the copy and
                            ' contingency columns that the block at the end of the method needs.
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select desativado,ip_master as ip_master,modelo_master as modelo_master,bip_master as bip_master,espaco_master as espaco_master,tipo_comunicacao_master as comunicacao_master,vias_master,contingencia as contingencia,tipo_comunicacao_contingencia as comunicacao_contingencia,modelo_contingencia as modelo_contingencia,vias_contingencia as vias_contingencia,ip_contingencia as ip_contingencia,bip_contingencia as bip_contingencia,espaco_contingencia as espaco_contingencia,copia as copia,tipo_comunicacao_copia as comunicacao_copia,modelo_copia as modelo_copia,vias_copia as vias_copia,ip_copia as ip_copia,bip_copia as bip_copia,espaco_copia as espaco_copia,impressora_colunas from mirevel_boqueta where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0 and modulo='" & EscaparSql(dadosPesquisa.BoquetaModulo) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        Case MireVel.SetorOperacaoImpressaoEnum.EXPEDICAO

                            ' The dispatch printer is the gw_config_impressor row of this till
                            ' whose sector is the fixed name CENTRAL DELIVERY. Because of select
                            ' *, that table must already have columns named ip_master,
                            ' modelo_master and so on.
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and  setor='CENTRAL DELIVERY' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                        Case MireVel.SetorOperacaoImpressaoEnum.PRODUCAO, MireVel.SetorOperacaoImpressaoEnum.PRODUCAO_COPIA, MireVel.SetorOperacaoImpressaoEnum.PRODUCAO_CONTINGENCIA
                            ' By default the till number is the licensed one. With
                            ' peloNumeroCaixaPassado the caller's NumeroTerminal is used instead,
                            ' so a production printer of another till can be looked up.
                            If Not peloNumeroCaixaPassado Then
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and  setor='" & EscaparSql(dadosPesquisa.LocalImpressao) & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                            Else
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where numero_caixa='" & EscaparSql(dadosPesquisa.NumeroTerminal) & "' and  setor='" & EscaparSql(dadosPesquisa.LocalImpressao) & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                            End If

                        ' Same query as EXPEDICAO, but EXPEDICAO_COPIA is not handled in the
                        ' copy/contingency block below, so only master fields are filled.
                        Case MireVel.SetorOperacaoImpressaoEnum.EXPEDICAO_COPIA
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and  setor='CENTRAL DELIVERY' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    End Select

                Case MireVel.SetorSolicitacaoImpressaoEnum.TABLET
                    Select Case dadosPesquisa.SetorOperacaoImpressao
                        Case MireVel.SetorOperacaoImpressaoEnum.CAIXA

                            ' Tablets are keyed by local_trabalho instead of till number. The
                            ' cashier printer row has the fixed sector CAIXA TABLET.
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select ip_caixa as ip_master,modelo_caixa as modelo_master,bip_caixa as bip_master,espaco_caixa as espaco_master,comunicacao_caixa as comunicacao_master,desativado,impressora_colunas from gw_config_impressor_comanda where local_trabalho='" & EscaparSql(dadosPesquisa.LocalTrabalho) & "' and setor='CAIXA TABLET' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                        Case MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
                            ' Production printers of a tablet are matched by both sector
                            ' (LocalImpressao) and work place, and deleted rows are left out.
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_comanda where excluido=0 and setor='" & EscaparSql(dadosPesquisa.LocalImpressao) & "' and local_trabalho='" & EscaparSql(dadosPesquisa.LocalTrabalho) & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    End Select
                Case MireVel.SetorSolicitacaoImpressaoEnum.MT
                    Select Case dadosPesquisa.SetorOperacaoImpressao
                        Case MireVel.SetorOperacaoImpressaoEnum.CAIXA
                            ' Micro terminals are keyed by numero_terminal. The cashier printer
                            ' row has the fixed sector CAIXA MT.
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select ip_caixa as ip_master,modelo_caixa as modelo_master,bip_caixa as bip_master,espaco_caixa as espaco_master,comunicacao_caixa as comunicacao_master,impressora_colunas from gw_config_impressor_terminal where numero_terminal='" & EscaparSql(dadosPesquisa.NumeroTerminal) & "' and setor='CAIXA MT' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        Case MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_terminal where excluido=0 and setor='" & EscaparSql(dadosPesquisa.LocalImpressao) & "' and numero_terminal='" & EscaparSql(dadosPesquisa.NumeroTerminal) & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    End Select
            End Select

            ' Only the first row is read; any further matching rows are ignored.
            If dtDados.Rows.Count > 0 Then

                Retorno.SetorEstoque = ""
                ' setor_Estoque exists only in some of the queried tables. When the column is
                ' missing, Item throws, the error is swallowed, and the value stays empty.
                Try
                    Retorno.SetorEstoque = dtDados.Rows(0).Item("setor_Estoque")
                Catch ex As Exception
                End Try
                Retorno.NomeLocalImpressao = dadosPesquisa.LocalImpressao
                Retorno.ModeloImpressora = Retorno.ObterModeloImpressora(dtDados.Rows(0).Item("modelo_master"))
                Retorno.Porta = dtDados.Rows(0).Item("ip_master")
                If Mid(dtDados.Rows(0).Item("comunicacao_master"), 1, 3) = "DLL" Then
                    If InStr(dtDados.Rows(0).Item("ip_master"), "COM") > 0 Then
                        Retorno.TipoConexao = TipoConexaoImpressoraEnum.COM
                    Else
                        Retorno.TipoConexao = TipoConexaoImpressoraEnum.TCP
                    End If
                Else
                    ' Slashes are turned into backslashes for spooler names, so //server/printer
                    ' becomes \\server\printer.
                    Retorno.Porta = Retorno.Porta.Replace("/", "\")
                    Retorno.TipoConexao = TipoConexaoImpressoraEnum.RAW
                End If

                ' Accepts both storage forms. Numeric 1 gives True and any other number False;
                ' text SIM gives True and any other text False.
                If IsNumeric(dtDados.Rows(0).Item("bip_master")) Then
                    Retorno.Bip = IIf(dtDados.Rows(0).Item("bip_master") = 1, True, False)
                Else
                    Retorno.Bip = IIf(dtDados.Rows(0).Item("bip_master") = "SIM", True, False)
                End If
                Retorno.EspacoEntreCupom = dtDados.Rows(0).Item("espaco_master")
                Retorno.SetorDesabilitado = False

                ' Only PRODUCAO reads desativado. PRODUCAO_COPIA, PRODUCAO_CONTINGENCIA and every
                ' other role always report the sector as enabled.
                If dadosPesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.PRODUCAO Then
                    Try
                        Retorno.SetorDesabilitado = dtDados.Rows(0).Item("desativado")
                    Catch ex As Exception
                    End Try

                End If

                ' vias_master exists only in the boqueta query. When it is missing or not
                ' positive, the check below sets one copy.
                Try
                    Retorno.QtdCopias = dtDados.Rows(0).Item("vias_master")
                Catch ex As Exception
                End Try
                If Not Retorno.QtdCopias > 0 Then Retorno.QtdCopias = 1
                ' impressora_colunas defaults to 48 when it is missing or zero. The tall-font
                ' width is half of it, so 48 gives 24 and 42 gives 21.
                Try
                    Retorno.QtdColunas = dtDados.Rows(0).Item("impressora_colunas")
                Catch ex As Exception

                End Try
                If Not Retorno.QtdColunas > 0 Then Retorno.QtdColunas = 48
                Retorno.QtdColunasFonteAlta = (Retorno.QtdColunas / 2)

                ' For these roles the row must also have copia, contingencia and their detail
                ' columns. If any of them is missing, Item throws and the whole lookup fails. The
                ' CAIXA, TABLET and MT rows never reach this block.
                Select Case dadosPesquisa.SetorOperacaoImpressao
                    Case SetorOperacaoImpressaoEnum.BOQUETA,
                            SetorOperacaoImpressaoEnum.PRODUCAO,
                            SetorOperacaoImpressaoEnum.PRODUCAO_CONTINGENCIA,
                            SetorOperacaoImpressaoEnum.EXPEDICAO
                        ' A copy printer is used only when the flag is 1 and both model and
                        ' address are filled. Otherwise ImpressoraCopia keeps its default.
                        If dtDados.Rows(0).Item("copia") = "1" Then
                            If dtDados.Rows(0).Item("modelo_copia") <> "" And dtDados.Rows(0).Item("ip_copia") <> "" Then
                                Retorno.ImpressoraCopia = True
                                Retorno.ModeloCopia = Retorno.ObterModeloImpressora(dtDados.Rows(0).Item("modelo_copia"))
                                Retorno.PortaCopia = dtDados.Rows(0).Item("ip_copia")

                                If Mid(dtDados.Rows(0).Item("comunicacao_copia"), 1, 3) = "DLL" Then
                                    If InStr(dtDados.Rows(0).Item("ip_copia"), "COM") > 0 Then
                                        Retorno.TipoConexaoCopia = TipoConexaoImpressoraEnum.COM
                                    Else
                                        Retorno.TipoConexaoCopia = TipoConexaoImpressoraEnum.TCP
                                    End If
                                Else
                                    Retorno.PortaCopia = Retorno.PortaCopia.Replace("/", "\")
                                    Retorno.TipoConexaoCopia = TipoConexaoImpressoraEnum.RAW
                                End If


                                If IsNumeric(dtDados.Rows(0).Item("bip_copia")) Then
                                    Retorno.BipCopia = IIf(dtDados.Rows(0).Item("bip_copia") = 1, True, False)
                                Else
                                    Retorno.BipCopia = IIf(dtDados.Rows(0).Item("bip_copia") = "SIM", True, False)
                                End If

                                Retorno.EspacoEntreCupomCopia = dtDados.Rows(0).Item("espaco_copia")
                                ' Unlike vias_master, vias_copia is read without a guard, so the
                                ' column must exist. A value of zero or less still falls back to
                                ' one copy.
                                Retorno.QtdCopiasCopia = dtDados.Rows(0).Item("vias_copia")
                                If Not Retorno.QtdCopiasCopia > 0 Then Retorno.QtdCopiasCopia = 1
                            End If
                        End If
                        ' The contingency printer follows the same rules as the copy printer: flag
                        ' 1, model and address filled, then the same DLL/COM/TCP/RAW choice, beep
                        ' parsing and minimum of one copy.
                        If dtDados.Rows(0).Item("contingencia") = "1" Then
                            If dtDados.Rows(0).Item("modelo_contingencia") <> "" And dtDados.Rows(0).Item("ip_contingencia") <> "" Then
                                Retorno.ImpressoraContingencia = True
                                Retorno.NomeLocalImpressao = dadosPesquisa.LocalImpressao
                                Retorno.ModeloContingencia = Retorno.ObterModeloImpressora(dtDados.Rows(0).Item("modelo_contingencia"))
                                Retorno.PortaContingencia = dtDados.Rows(0).Item("ip_contingencia")

                                If Mid(dtDados.Rows(0).Item("comunicacao_contingencia"), 1, 3) = "DLL" Then
                                    If InStr(dtDados.Rows(0).Item("ip_contingencia"), "COM") > 0 Then
                                        Retorno.TipoConexaoContingencia = TipoConexaoImpressoraEnum.COM
                                    Else
                                        Retorno.TipoConexaoContingencia = TipoConexaoImpressoraEnum.TCP
                                    End If
                                Else
                                    Retorno.PortaContingencia = Retorno.PortaContingencia.Replace("/", "\")
                                    Retorno.TipoConexaoContingencia = TipoConexaoImpressoraEnum.RAW
                                End If

                                If IsNumeric(dtDados.Rows(0).Item("bip_contingencia")) Then
                                    Retorno.BipContingencia = IIf(dtDados.Rows(0).Item("bip_contingencia") = 1, True, False)
                                Else
                                    Retorno.BipContingencia = IIf(dtDados.Rows(0).Item("bip_contingencia") = "SIM", True, False)
                                End If

                                Retorno.EspacoEntreCupomContingencia = dtDados.Rows(0).Item("espaco_contingencia")
                                Retorno.QtdCopiasContingencia = dtDados.Rows(0).Item("vias_contingencia")
                                If Not Retorno.QtdCopiasContingencia > 0 Then Retorno.QtdCopiasContingencia = 1
                            End If
                        End If

                End Select
                Return Retorno
            End If

            ' Reached when the sector pair has no query or the query found no row. The message
            ' names the request sector and the print location.
            Throw New Exception("Local informado não configurado Setor: " & dadosPesquisa.SetorSolicitacao.ToString & " " & dadosPesquisa.LocalImpressao)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Builds the sales-module grid shown to the user: eight fixed rows of module, shortcut key (F1
    ''' to F8), input mode and enabled flag. A module not in the license is listed as disabled
    ''' whatever the till setting says. Otherwise the flag comes from the matching Caixa.Modulo*
    ''' property.
    ''' </summary>
    Public Function CarregaModulosVendasHabilitados() As DataTable
        Try
            Dim skipFilter As Boolean = False
            Dim dt As New DataTable
            dt.Columns.Add("Módulos", GetType(String))
            dt.Columns.Add("Atalhos", GetType(String))
            dt.Columns.Add("Descricao", GetType(String))
            dt.Columns.Add("Habilitado", GetType(Boolean))

            ' The result of ObterDadosLicenca is not checked here. If no client is loaded
            ' afterwards, the first Cliente(0) below throws and the exception is rethrown with its
            ' message.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            ObterConfiguracao()


            ' A module counts as licensed when either its sales licence or its order-entry licence
            ' is on. Balcão and Bilheteria each have a single flag.
            If licenca.Cliente(0).Modulos.Mesa Or licenca.Cliente(0).Modulos.MesaLancamento Then
                dt.Rows.Add("Mesa", "F1", "Teclado", Caixa.ModuloMesaTeclado)
                dt.Rows.Add("Mesa", "F2", "Touch", Caixa.ModuloMesaTouch)
            Else
                dt.Rows.Add("Mesa", "F1", "Teclado", False)
                dt.Rows.Add("Mesa", "F2", "Touch", False)

            End If

            If licenca.Cliente(0).Modulos.Cartao Or licenca.Cliente(0).Modulos.CartaoLancamento Then
                dt.Rows.Add("Cartão", "F3", "Teclado", Caixa.ModuloCartaoTeclado)
                dt.Rows.Add("Cartão", "F4", "Touch", Caixa.ModuloCartaoTouch)
            Else
                dt.Rows.Add("Cartão", "F3", "Teclado", False)
                dt.Rows.Add("Cartão", "F4", "Touch", False)
            End If

            If licenca.Cliente(0).Modulos.Balcao Then
                dt.Rows.Add("Balcão", "F5", "Teclado", Caixa.ModuloBalcaoTeclado)
                dt.Rows.Add("Balcão", "F6", "Touch", Caixa.ModuloBalcaoTouch)
            Else
                dt.Rows.Add("Balcão", "F5", "Teclado", False)
                dt.Rows.Add("Balcão", "F6", "Touch", False)
            End If


            If licenca.Cliente(0).Modulos.Delivery Or licenca.Cliente(0).Modulos.DeliveryLancamento Then
                dt.Rows.Add("Delivery", "F7", "Teclado", Caixa.ModuloDeliveryTeclado)
            Else
                dt.Rows.Add("Delivery", "F7", "Teclado", False)
            End If

            If licenca.Cliente(0).Modulos.Bilheteiro Then
                dt.Rows.Add("Bilheteria", "F8", "Teclado", Caixa.ModuloBilheteiro)
            Else
                dt.Rows.Add("Bilheteria", "F8", "Teclado", False)
            End If


            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies the iFood credentials and tokens of one mirevel_app row, found by id, into the shared
    ''' Geral fields. Later code reads them from there. An id with no row throws App não
    ''' configurado! and leaves Geral unchanged.
    ''' </summary>
    Public Sub ObterConfiguracaoIfood(id As Long)
        Try
            Dim dt As DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from mirevel_app where id='" & id & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            If dt.Rows.Count > 0 Then

                Geral.IfoodAuthorizationCode = dt.Rows(0).Item("ifood_authorizationCode")
                Geral.IfoodUserCode = dt.Rows(0).Item("ifood_userCode")
                Geral.IfoodAuthorizationCodeVerifier = dt.Rows(0).Item("ifood_authorizationCodeVerifier")
                Geral.IfoodToken = dt.Rows(0).Item("ifood_token")
                Geral.IfoodDataExpiraToken = dt.Rows(0).Item("ifood_data_expiracao_token")
                Geral.ifood_refreshToken = dt.Rows(0).Item("ifood_refresh_token")
                Geral.IfoodDataExpiracaoRefreshToken = dt.Rows(0).Item("ifood_data_expiracao_refresh_token")
                Geral.IfoodMerchantId = dt.Rows(0).Item("merchant_id")
                Geral.IfoodUserName = dt.Rows(0).Item("user_name")
                Geral.IfoodObs = dt.Rows(0).Item("obs")
                Geral.IfoodPassword = dt.Rows(0).Item("password")
            Else
                Throw New Exception("App não configurado!")
            End If
        Catch ex As Exception
            ' The same exception object is rethrown here, not wrapped in a new one as in the other
            ' methods of this class.
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' Loads the till settings and then the store-wide settings; idLojaManual, 0 by default, is
    ''' passed on to the second. It returns True when both loads finish and otherwise throws, so
    ''' callers never see False.
    ''' </summary>
    Public Function ObterConfiguracao(Optional ByVal idLojaManual As Long = 0) As Boolean
        Try

            ConfiguracaoCaixa()
            ConfiguracaoGeral(idLojaManual)


            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the stored fee option text to the enum by exact spelling. An empty text counts as no
    ''' fee, and any other unknown text throws Opção de taxa não homologada!.
    ''' </summary>
    Public Function ObterOcaoTaxaDeliveryPeloNome(nome As String) As DeliveryOpcaoTaxaConfig
        Try
            Select Case nome
                Case "Zoneamento"
                    Return DeliveryOpcaoTaxaConfig.ZONEAMENTO
                Case "Km"
                    Return DeliveryOpcaoTaxaConfig.KM
                Case "Porcentagem"
                    Return DeliveryOpcaoTaxaConfig.PORCENTAGEM
                Case "Valor Fixo"
                    Return DeliveryOpcaoTaxaConfig.VALOR_FIXO
                Case "Sem Cobrança", ""
                    Return DeliveryOpcaoTaxaConfig.SEM_TAXA
                Case Else
                    Throw New Exception("Opção de taxa não homologada!")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only TRUNCA selects truncation. ARREDONDAR, an empty text and any other value all give
    ''' rounding.
    ''' </summary>
    Public Function ObterBaseCalculoPeloNome(nome As String) As ModoFinanceiro
        Try
            Select Case nome
                Case "ARREDONDAR"
                    Return ModoFinanceiro.ARREDONDAMENTO
                Case "TRUNCA"
                    Return ModoFinanceiro.TRUNCAR
                Case Else
                    Return ModoFinanceiro.ARREDONDAMENTO
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the store's automatic delivery areas (manual=0, not deleted) in id order. The table
    ''' is empty when none exist.
    ''' </summary>
    Private Function DeliveryObterAreaAtendimento() As DataTable
        Try

            If licenca.Cliente.Count <= 0 AndAlso Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            Dim dt As New DataTable

            Dim sql As String = "select * from gw_config_delivery_area where excluido=0 and manual=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id asc"

            dt = utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return dt

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every non-deleted third-party app row of the licensed store. ObterConfiguracaoIfood
    ''' then loads one of them by id.
    ''' </summary>
    Public Function AppTerceirosListagem() As DataTable
        Try
            If licenca.Cliente.Count <= 0 AndAlso Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            Dim dt As DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from mirevel_app where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
End Namespace
