' Builds the identification block of an NF-e or NFC-e from stored sale or note rows, assigns its
' numbers, and offers helper queries for offline NFC-e, taxpayer lookups and resending fiscal
' files. DocIdentificacao loads the source rows by sales module and fills nota.Identificacao per
' fiscal model. EditaNumeroSerieDoc then copies the number and series into the note tables, and
' CarregaNotasReferenciadas attaches referenced keys. Two numbering sources exist: a per-call code
' taken from a database-assigned id (GeraNumeroSessaoDfe), and for NF-e a sequential number and
' series kept in gw_nota_configuracao. The shared cls_fiscal_parametro carries NfeNumero and
' NfeSerie from the numbering helpers to the later steps.
Imports ACBrLib.Core
Imports ACBrLib.Core.Cte
Imports ACBrLib.Core.NFSe
Imports ACBrLib.NFe
Imports ACBrLib.NFSe
Imports MireVel.Configuracao
Imports MireVel.Configuracao.Sistema
Imports GwFiscal.Emissor
Imports CytaRio.Funcoes
Imports GwEnum.Enumerados
Imports ACBrLib.Core.DFe

Namespace Emissor
Partial Public Class Funcoes

    ''' <summary>
    ''' Order matters here: cNF and the NF-e number and series must be set before
    ''' EditaNumeroSerieDoc, which writes them to every note table. The NFE branch reads only row 0
    ''' of the loaded table, so it needs at least one matching row.
    ''' </summary>
    Private Sub DocIdentificacao(ByVal nota As NotaFiscal, ByVal parametros As cls_fiscal_parametro)
        Try
            Dim dtDoc As New DataTable
            Dim dhEmissao As DateTimeOffset = CDate(Date.Now.ToString("yyyy-MM-ddTHH:mm:sszzz"))
            Dim dhsaida As DateTimeOffset = CDate(Date.Now.ToString("yyyy-MM-ddTHH:mm:sszzz"))
            ' The sales module decides which table and key identify the document:
            ' table/card/delivery sales, a budget's control number in gw_nota_identificacao, or
            ' any other order by its order number.
            Select Case parametros.Modulo
                Case ModuloVenda.MESA, ModuloVenda.CARTAO, ModuloVenda.DELIVERY
                    If parametros.Modulo = ModuloVenda.DELIVERY AndAlso parametros.MesaCartao <= 0 Then
                        ' A delivery order with no table is read by its number, as DocDestinatario and DocProdutos do.
                        dtDoc = utilitarios.ExecutaConsulta("select * from gw_vendas where excluido=0 and idloja=@idloja and numero_pedido=@numero_pedido order by id asc",
                                                            {New MySql.Data.MySqlClient.MySqlParameter("@idloja", licenca.Cliente(0).DadosFiscais.IdLoja), New MySql.Data.MySqlClient.MySqlParameter("@numero_pedido", parametros.NumeroPedido)})
                    Else
                    dtDoc = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.NaoDefinido,
                    licenca.Cliente(0).DadosFiscais.IdLoja, parametros.MesaCartao) & " order by id asc")
                    End If
                    ' An empty result is reported per module so the user sees which lookup failed.
                    If dtDoc.Rows.Count <= 0 Then Throw New Exception("Mesa/Cartão não foi encontrado!")
                Case ModuloVenda.ORCAMENTO
                    dtDoc = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_identificacao where excluido=0 and " &
                        "numero_controle='" & parametros.NumeroPedido & "'")
                    If dtDoc.Rows.Count <= 0 Then Throw New Exception("Nº de controle não foi encontrado!")
                ' No emptiness check follows here, unlike the branches above; the NFE branch below
                ' indexes Rows(0) and needs a matching row.
                Case Else
                    dtDoc = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and " &
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & parametros.NumeroPedido & "'")
            End Select

            With nota.Identificacao
                Select Case parametros.ModuloFiscal
                    ' NFC-e gets fixed values for a presencial sale to a final consumer. nNF and
                    ' Serie stay 0 here, and EditaNumeroSerieDoc does nothing for this model.
                    Case TipoEmissorSistema.NFCE
                        .dhEmi = Date.Now
                        .tpEmis = TipoEmissao.teNormal
                        ' cNF is assigned before EditaNFe runs because that method stores it in
                        ' codigo_nf of gw_nota_identificacao.
                        .cNF = GetNumeroDfeAleatorio(parametros)
                        .modelo = ACBrLib.Core.NFe.ModeloNFe.moNFCe
                        .nNF = 0
                        .Serie = 0
                        .tpImp = ACBrLib.Core.NFe.TipoDANFE.tiDANFe_NFCe
                        .tpAmb = If(configuracaoDll.Geral.NfceHomologacao, TipoAmbiente.taHomologacao, TipoAmbiente.taProducao)
                        .idDest = DestinoOperacao.doInterna
                        .indPres = PresencaComprador.pcPresencial
                        .natOp = "VENDA"
                        .tpNF = ACBrLib.Core.NFe.TipoNFe.tnSaida
                        .finNFe = FinalidadeNFe.fnNormal
                        .indFinal = ConsumidorFinal.cfConsumidorFinal
                        .dhSaiEnt = Nothing
                    Case TipoEmissorSistema.NFE
                        .cNF = GetNumeroDfeAleatorio(parametros)
                        .modelo = ACBrLib.Core.NFe.ModeloNFe.moNFe

                        ' A stored number above zero is reused, so re-emitting the same document
                        ' keeps its number instead of consuming a new one. Example: numero_nota
                        ' 125 with series 1 gives nNF 125, Serie 1; numero_nota 0 draws the next
                        ' number from the configuration.
                        If CInt(dtDoc.Rows(0)("numero_nota")) > 0 Then
                            parametros.NfeNumero = dtDoc.Rows(0)("numero_nota")
                            parametros.NfeSerie = dtDoc.Rows(0)("numero_serie")
                        Else
                            ' The Boolean result is ignored; what matters is that GetNumeroNFe
                            ' writes NfeNumero and NfeSerie into parametros.
                            GetNumeroSerieDfe(parametros)
                        End If
                        .nNF = parametros.NfeNumero
                        .Serie = parametros.NfeSerie
                        .tpImp = ACBrLib.Core.NFe.TipoDANFE.tiDANFe_Retrato
                        .dhEmi = CDate(dtDoc.Rows(0)("data_emissao"))
                        .dhSaiEnt = CDate(dtDoc.Rows(0)("data_saida"))
                        .tpAmb = If(configuracaoDll.Geral.NfeHomologacao, TipoAmbiente.taHomologacao, TipoAmbiente.taProducao)
                        ' These columns hold the enum values themselves and are converted
                        ' implicitly on assignment.
                        .idDest = dtDoc.Rows(0)("destino")
                        .indPres = dtDoc.Rows(0)("indicador_presenca")
                        ' A presencial sale overrides whatever destination was stored and is
                        ' always marked internal.
                        If .indPres = PresencaComprador.pcPresencial Then .idDest = DestinoOperacao.doInterna
                        .natOp = dtDoc.Rows(0)("natureza_operacao")
                        .tpNF = dtDoc.Rows(0)("tipo_operacao")
                        .finNFe = dtDoc.Rows(0)("finalidade_emissao")
                        .tpEmis = TipoEmissao.teNormal
                        .indFinal = dtDoc.Rows(0)("indFinal")
                        .indIntermed = IndIntermed.iiSemIntermediador
                        ' The complementary info is copied only when non-empty, so a value already
                        ' on the note is not cleared.
                        If Not String.IsNullOrEmpty(dtDoc.Rows(0)("infCpl")) Then nota.DadosAdicionais.infCpl = dtDoc.Rows(0)("infCpl")
                End Select

                ' These apply to every model, after the model-specific block.
                .procEmi = ProcessoEmissao.peAplicativoContribuinte
                .verProc = "Gw " & utilitarios.VersaoSistemaSomenteNumero
            End With

            ' Every note gets the same fixed technical-responsible data.
            With nota.InfRespTec
                .CNPJ = "11222333000181"
                .email = "contato@empresa.example"
                .fone = "1100000000"
                .xContato = "RESPONSAVEL TECNICO"
            End With


            EditaNumeroSerieDoc(parametros, nota)

            ' Only these three finalities load references; any other leaves NFref untouched.
            Select Case nota.Identificacao.finNFe
                Case FinalidadeNFe.fnDevolucao,
                     FinalidadeNFe.fnComplementar,
                     FinalidadeNFe.fnNormal
                    CarregaNotasReferenciadas(nota, parametros)
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the referenced-document list for the note from gw_nota_referenciado, matched by
    ''' store and control number.
    ''' </summary>
    Private Sub CarregaNotasReferenciadas(ByVal nota As NotaFiscal, ByVal parametros As cls_fiscal_parametro)
        Try
            ' Clearing first keeps repeated calls for the same note from duplicating references.
            nota.Identificacao.NFref.Clear()
            ' The store id comes from parametros.IdLoja here, not from the license as in the other
            ' queries.
            Dim dtDoc As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_referenciado " &
                                                                              "where excluido=0 and idloja='" & parametros.IdLoja & "' and " &
                                                                              "numero_controle='" & parametros.NumeroPedido & "'")

            If dtDoc.Rows.Count <= 0 Then Exit Sub

            Dim referenciado As NFRef
            For i As Long = 0 To dtDoc.Rows.Count - 1
                referenciado = New NFRef
                With referenciado
                    ' NFE and NFCE keys become NF-e references, SAT keys become CF-e references;
                    ' any other model leaves Tipo at its default.
                    Select Case dtDoc.Rows(i)("modelo_referenciado")
                        Case "NFE", "NFCE"
                            .Tipo = TipoRef.nfe
                            .refNFe = dtDoc.Rows(i)("chave_nfe")
                        Case "SAT"     'Modelo não existe devido o Fabricante Daruma!
                            .Tipo = TipoRef.cfe
                            .refNFe = dtDoc.Rows(i)("chave_nfe")
                    End Select
                End With
                ' Rows with an empty key are skipped; a row with another model but a key is still
                ' added.
                If Not String.IsNullOrEmpty(dtDoc.Rows(i)("chave_nfe")) Then nota.Identificacao.NFref.Add(referenciado)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Only NF-e gets its number and series copied to the note tables; other models pass through
    ''' unchanged.
    ''' </summary>
    Private Sub EditaNumeroSerieDoc(parametros As cls_fiscal_parametro, nota As NotaFiscal)
        Try
            Select Case parametros.ModuloFiscal
                Case TipoEmissorSistema.NFE
                    EditaNFe(parametros, nota)
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Stamps the same number and series on every note table for this control number, so all parts
    ''' of one note share them.
    ''' </summary>
    Private Sub EditaNFe(ByVal parametros As cls_fiscal_parametro, nota As NotaFiscal)
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_cofins set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_destinatario set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_emitente set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_faturamento set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_frete set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_icms set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            ' The identification table also receives the random code cNF generated in
            ' DocIdentificacao.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_identificacao set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "'," &
                                                       "codigo_nf='" & nota.Identificacao.cNF & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_ipi set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_pis set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_produto set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_totais set " &
                                                       "numero_nota='" & parametros.NfeNumero & "'," &
                                                       "numero_serie='" & parametros.NfeSerie & "' " &
                                                       "where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'")

        Catch ex As Exception
            ' Re-raising with the message alone drops the original exception type and stack.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Routes numbering by fiscal model; models other than NFC-e and NF-e need no number and report
    ''' True.
    ''' </summary>
    Private Function GetNumeroSerieDfe(parametro As cls_fiscal_parametro) As Boolean
        Try
            Select Case parametro.ModuloFiscal
                Case TipoEmissorSistema.NFCE
                    Return NFCe.NFCeGeraNumero
                Case TipoEmissorSistema.NFE
                    ' GetNumeroNFe never returns a value explicitly, so this yields False; its
                    ' real output is the number and series written into parametro.
                    Return GetNumeroNFe(parametro)
                Case Else
                    Return True
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reserves the next NF-e number in the store's production configuration row and hands it back
    ''' through parametro.
    ''' </summary>
    Private Function GetNumeroNFe(parametro As cls_fiscal_parametro) As Long
        Try
            Dim dtNota As New DataTable
            Dim lgNumero As Long = 0
            Dim lgSerie As Long = 0
            dtNota = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_configuracao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and ambiente='PRODUÇÃO'")
            If dtNota.Rows.Count > 0 Then
                ' The next number is the last stored number plus one, with the series taken as
                ' stored.
                lgNumero = CInt(dtNota.Rows(0)("numero_nota")) + 1
                lgSerie = CInt(dtNota.Rows(0)("numero_serie"))
                ' Past nine digits the numbering restarts in a new series. Example: stored
                ' 999999999, series 1 gives 1000000000, which becomes number 1 in series 2.
                If lgNumero > 999999999 Then
                    lgNumero = 1
                    lgSerie += 1
                End If
                ' The update targets the exact row read above by its id, so the reserved number is
                ' persisted before it is used.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_configuracao set numero_nota='" & lgNumero & "',numero_serie='" & lgSerie & "' " &
                          "where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id='" & dtNota.Rows(0)("id") & "'")
                parametro.NfeNumero = lgNumero
                parametro.NfeSerie = lgSerie
            Else
                ' Without a production configuration row no NF-e number can be assigned, so
                ' emission stops here.
                Throw New Exception("Numero da nota fiscal,não esta configurado!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Chooses the code generator by model; any other model returns Nothing, which becomes 0 for a
    ''' Long.
    ''' </summary>
    Private Function GetNumeroDfeAleatorio(parametro As cls_fiscal_parametro) As Long
        Try
            Select Case parametro.ModuloFiscal
                Case TipoEmissorSistema.NFCE,
                     TipoEmissorSistema.NFE
                    Return GeraNumeroSessaoDfe()
                Case TipoEmissorSistema.SAT
                    Return Sat.GeraNumeroSessaoSat
            End Select
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Uses the database to produce a fresh number: it inserts a row, reads the id assigned to it,
    ''' deletes the row and returns that id.
    ''' </summary>
    Private Function GeraNumeroSessaoDfe() As Long
        Try
            Dim dtNumero As New DataTable
            Dim strGuid As String = utilitarios.GetGuid
            ' A new GUID tags the row so the select below finds this call's insert even when other
            ' calls insert concurrently.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nota_numero_sessao (idloja,guid) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & strGuid & "')")
            ' Ordering by id descending with limit 1 takes the newest row carrying this GUID.
            dtNumero = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nota_numero_sessao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and guid='" & strGuid & "' order by id desc limit 0,1")
            If dtNumero.Rows.Count > 0 Then
                ' The row is removed once its id is read; only the id value is kept.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nota_numero_sessao where guid='" & strGuid & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")
                Return dtNumero.Rows(0)("id")
            Else
                Throw New Exception("Não foi possível selecionar o numero aleatório da nota fiscal,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Counts this store's NFC-e records still in OFF_LINE status; returns 0 when the query yields
    ''' no row or a null count.
    ''' </summary>
    Public Function NFCeQtdCupomOffLine() As Integer
        Try
            Inicializar()
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select count(id) as total from gw_fiscal where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and status='OFF_LINE' and emissor='NFCE'")
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)("total")) Then
                    Return dt.Rows(0)("total")
                End If
            End If
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns every OFF_LINE record of the given store, any emitter, oldest id first.
    ''' </summary>
    Public Function GetNFCeOffLine(ByVal idLoja As Integer) As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where idloja='" & idLoja & "' and status='OFF_LINE' order by id asc")
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Shows the lookup form modally and returns whatever company data the form left in
    ''' dadosEmpresa.
    ''' </summary>
    Public Function AbreConsultarCnpj(idlojaConsulta As Integer) As ACBrLib.Core.DFe.ConsultaCadastroResposta
        Try
            ' The form instance is created once and reused across calls.
            If IsNothing(formConsultaCnpj) Then formConsultaCnpj = New frm_consulta_cnpj
            ' A fresh response is set before showing, so a dialog closed without a lookup returns
            ' an empty result rather than the previous one.
            formConsultaCnpj.dadosEmpresa = New ACBrLib.Core.DFe.ConsultaCadastroResposta
            formConsultaCnpj.idloja = idlojaConsulta
            formConsultaCnpj.ShowDialog()
            Return formConsultaCnpj.dadosEmpresa
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Queries the tax authority's taxpayer registry for a CNPJ in a given state through a newly
    ''' created cls_dfe_acbr for the requested store.
    ''' </summary>
    Public Function GetConsultarCnpj(estado As String, cnpj As String, idlojaConsulta As Long) As ACBrLib.Core.DFe.ConsultaCadastroResposta
        Try
            If String.IsNullOrEmpty(estado) Then Throw New Exception("Estado inválido!")
            If String.IsNullOrEmpty(cnpj) Then Throw New Exception("Cnpj inválido!")
            Inicializar()
            ' This replaces the shared DFe instance, so later uses of DFe work with this store's
            ' configuration.
            DFe = New cls_dfe_acbr(idlojaConsulta)

            Dim resp As ConsultaCadastroResposta
            resp = DFe.GetConsultarCnpj(estado, cnpj)
            If IsNothing(resp) Then Throw New Exception("Sem nenhuma resposta!")
            ' Any status other than 111 is raised as an error carrying the response's own reason
            ' text.
            If Not resp.CStat = 111 Then Throw New Exception(resp.XMotivo)
            ' Accents are removed from the first item's text fields only; further items are
            ' returned as received.
            If resp.Items.Count > 0 Then
                resp.Items(0).xBairro = utilitarios.RemoveAcentuacao(resp.Items(0).xBairro, False, True)
                resp.Items(0).xCpl = utilitarios.RemoveAcentuacao(resp.Items(0).xCpl, False, True)
                resp.Items(0).xFant = utilitarios.RemoveAcentuacao(resp.Items(0).xFant, False, True)
                resp.Items(0).xLgr = utilitarios.RemoveAcentuacao(resp.Items(0).xLgr, False, True)
                resp.Items(0).xMun = utilitarios.RemoveAcentuacao(resp.Items(0).xMun, False, True)
                resp.Items(0).xNome = utilitarios.RemoveAcentuacao(resp.Items(0).xNome, False, True)
                resp.Items(0).xRegApur = utilitarios.RemoveAcentuacao(resp.Items(0).xRegApur, False, True)
            End If

            Return resp
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Marks this store's fiscal records for export again and triggers the web server manager;
    ''' returns True unless an error is raised.
    ''' </summary>
    Public Function ReenvioArquivosFiscais() As Boolean
        Try
            Inicializar()
            ' Rows with exportado equal to 1 keep their flag; every other value is reset to 0.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set exportado=0 " &
                                                     "where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and exportado <> 1")
            utilitarios.AcionaGerenciadorWebServidor()
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
End Namespace
