' Collects every registration table with changes pending for one store, sends them to the provider
' in two passes and then, when export to the previous version is enabled, writes selected provider
' tables to a zipped XML file and uploads it. GerenciadorWebEnviaCadastro builds a DataSet table
' by table, records each row's table name and id in a side table, zeroes the ids, sends the set
' and hands the recorded pairs to EditaTodasTabelasCadastro, which passes each pair to
' EditaTabelasCadastros with the value 0. It then calls EnvioCadastroVersaoAntiga, which loops
' over the requested menu sectors and lets TratamentoTbCadastroVersaoAntiga write one element per
' table and one child per row into a single shared XmlTextWriter. Inicializar runs at the start of
' each public method, and the store id chosen first is copied into the licence and the
' registration objects before any table is loaded.
Imports MireVel
Imports GwTEF
Imports DevExpress.XtraCharts
Imports GwEnum.CupomFiscalEletronico
Imports GwEnum.NFE
Imports System.Xml
Imports System.Windows.Forms
Imports Ionic.Zip
Imports GwUtil.nfce
Imports GwUtil.nfe
Imports GwEnum


Partial Public Class Vendas

#Region "Funções GerenciadorWeb"
    ''' <summary>
    ''' Returns True when nothing is pending as well as when the send succeeds; a rejected first
    ''' send or any other error surfaces as an exception carrying only the original message.
    ''' excluirCadastros and setoresExportacao go straight to both provider sends, and
    ''' setoresExportacao also chooses the sectors of the legacy export.
    ''' </summary>
    Public Function GerenciadorWebEnviaCadastro(Optional versaoSistema As GwEnum.Enuns.VersaoSistemaEnum = 0,
                                                Optional excluirCadastros As Boolean = False,
                                                Optional forcarEnvioCadastros As Boolean = False,
                                                Optional idlojaEnvio As Long = 0,
                                                Optional setoresExportacao As List(Of GwEnum.Requisicoes.SetoresExportacaoCardapio) = Nothing) As Boolean
        Try
            Call Inicializar()
            Dim DsDadosAtualizacao As New DataSet
            Dim EnviouCadastro As Boolean = False
            Dim AlterouTabela As Integer = 0
            ' Side table of table name and original id pairs, filled just before the ids are
            ' zeroed, so the source rows can be found again after the send.
            Dim dtEditados As New DataTable
            Dim dtRetornoWeb = New DataTable

            dtEditados.Columns.Add("nometabela", GetType(String))
            dtEditados.Columns.Add("id", GetType(Long))

            ' With forcarEnvioCadastros set, GerenciadorWebHabitaDesabilitaEnvioCadastro is called
            ' with True for the store before any table is read, so the loads below see its result.
            If forcarEnvioCadastros Then
                Call GerenciadorWebHabitaDesabilitaEnvioCadastro(True, idlojaEnvio)
            End If

            'Carrega dados da licença para o cadastro de operadores
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            ' A positive idlojaEnvio switches the licence to that store; zero or less falls back
            ' to the first licensed client's store, so the later uses of idlojaEnvio get a store
            ' id. Cliente(0) must exist after ObterDadosLicenca, or indexing it throws and the
            ' whole call fails.
            If idlojaEnvio > 0 Then
                Call licenca.AlteraDadosEmpresa(idlojaEnvio)
            Else
                idlojaEnvio = licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            ' The chosen id is written back into Cliente(0) and into the operator and profile
            ' objects, and most loads below read it from Cliente(0) rather than from idlojaEnvio.
            licenca.Cliente(0).DadosFiscais.IdLoja = idlojaEnvio
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Operadores.PerfilCadastro.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            DsDadosAtualizacao.Tables.Add(cadastro.Operadores.PerfilCadastro.GerenciadorWebPerfisPendentes)
            ' Each load follows the same pattern: the new table is the last one in the set, and
            ' any row in it sets EnviouCadastro, so one pending row in any of these tables is
            ' enough to trigger the send.
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            DsDadosAtualizacao.Tables.Add(cadastro.Operadores.GerenciadorWebCadastrosPendentes)
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega grupos de produtos
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.GrupoSubgrupo.GerenciadorWebCadastrosPendentes(licenca.Cliente(0).DadosFiscais.IdLoja))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de setores de impressão
            cadastro.Produtos.SetorImpressao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.SetorImpressao.CarregaSetoresImpressaoGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega multiplos preços
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.MultPrecoGetListagem(licenca.Cliente(0).DadosFiscais.IdLoja))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de grupo fiscal
            cadastro.Produtos.GrupoFiscal.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.GrupoFiscal.CarregaGridGrupoFiscalGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de observações de produtos
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.Observacao.CarregaItensObservacaoGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.Observacao.CarregaGruposObservacaoGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega unidades de Produto   Carrega Unidades
            cadastro.Produtos.UnidadeCadastro.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.UnidadeCadastro.CarregaGridUnidadesGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de Formas de recebimento
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            DsDadosAtualizacao.Tables.Add(cadastro.FormasRecebimento.CarregaFormasRecebimentoGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de Formas de recebimento
            DsDadosAtualizacao.Tables.Add(cadastro.FormasRecebimento.CarregaFormasRecebimentoIntegracaoVinculadasGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega Descontos
            cadastro.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            'Carrega Listagem de Descontos
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.Desconto.CarregaListagemDescontosGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega Listagem de Descontos Subgrupo
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.Desconto.CarregaListagemDescontosSubGrupoGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega Clientes
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            DsDadosAtualizacao.Tables.Add(cadastro.Cliente.CarregaClientesGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True
            ' Client rows still count toward EnviouCadastro but are cleared right after, so the
            ' set carries the client table with no rows; because the id loop runs later, no client
            ' id is recorded in dtEditados. Contacts and addresses below are handled the same way.
            DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Clear()

            'Carrega Contatos de clientes
            DsDadosAtualizacao.Tables.Add(cadastro.Cliente.CarregaClientesContatosGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True
            DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Clear()

            'Carrega Endereços de clientes
            DsDadosAtualizacao.Tables.Add(cadastro.Cliente.CarregaClientesEnderecosGerenciadorWeb())
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True
            DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Clear()

            'Carrega dados de produtos obrigatorios
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.CarregaProdutosObrigatoriosGerenciadorWeb(idlojaEnvio))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de produtos adicionais
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.CarregaProdutosAdicionaisGerenciadorWeb(idlojaEnvio))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de produtos pizza
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.CarregaProdutosPizzaGerenciadorWeb(idlojaEnvio))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega dados de produtos combos
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.CarregaProdutosComboGerenciadorWeb(idlojaEnvio))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'Carrega Produtos
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Fills cadastro.Produtos.DtProdutos in place with products pending for the web
            ' manager instead of returning a table, so the table is taken from that property next.
            cadastro.Produtos.CarregaCadastroProdutosVendas(GwCadastro.OpcaoPesquisaProduto.GERENCIADOR_PENDENTE,
                                                            "", False, False, False, True,
                                                            GwEnum.Enuns.OrdenacaoCadastrosGerais.Descricao, False, False)
            ' Renamed so the image-path step below can find the product table by name in the set.
            cadastro.Produtos.DtProdutos.TableName = "gw_produto"
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.DtProdutos)

            'Carrega Horarios de happy Hour
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.HappyHour.CarregaListagem(idlojaEnvio))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'ajusta caminhao das imagens dos produtos
            If versaoSistema = GwEnum.Enuns.VersaoSistemaEnum.app Then
                ' Only for the app version, each non-empty image path is rebuilt from the product
                ' code followed directly by the store id with no separator; for code 15 and store
                ' 3 the path becomes imagens/produtos/153.jpg.
                For x = 0 To DsDadosAtualizacao.Tables("gw_produto").Rows.Count - 1
                    If DsDadosAtualizacao.Tables("gw_produto").Rows(x)("caminho_img") <> "" Then
                        DsDadosAtualizacao.Tables("gw_produto").Rows(x)("caminho_img") = "imagens/produtos/" & DsDadosAtualizacao.Tables("gw_produto").Rows(x)("codigo") &
                            licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"
                    End If
                Next
            End If

            'Carrega Produtos Setores Cardapio
            DsDadosAtualizacao.Tables.Add(cadastro.Produtos.SetorCardapioProdutosGerenciadorWeb(idlojaEnvio))
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            'carrega dados da configuração
            DsDadosAtualizacao.Tables.Add(configuracao.CarregaDadosConfiguracao())
            ' Configuration is the last table that can set EnviouCadastro; the cancellation
            ' reasons and tablet tables added after it travel with a send but never cause one on
            ' their own.
            If DsDadosAtualizacao.Tables.Item(DsDadosAtualizacao.Tables.Count - 1).Rows.Count > 0 Then EnviouCadastro = True

            DsDadosAtualizacao.Tables.Add(cadastro.MotivoCancelamento.CarregarMotivos(True))


            DsDadosAtualizacao.Tables.Add(cadastro.TabletMesa.CarregarProdutosDestaque(True, False))
            DsDadosAtualizacao.Tables.Add(cadastro.TabletMesa.CarregarSubMenu(0, True))
            ' CarregarConfig fills TabletMesa.DtConfig instead of returning it, so that property
            ' is added on the next line.
            cadastro.TabletMesa.CarregarConfig(True, False)
            DsDadosAtualizacao.Tables.Add(cadastro.TabletMesa.DtConfig)


            'Recupera informações antes do envio para poder limpar os ids para que os mesmos
            'sejam alterados apenas no provedor.
            'para alterar utiliza id original e id provedor armazenados
            For t = 0 To DsDadosAtualizacao.Tables.Count - 1
                ' Every table in the set must have an id column, or Item("id") throws and nothing
                ' is sent. Each id is saved before being set to 0, so dtEditados holds one row per
                ' sent row, in set order, with the original value.
                For x = 0 To DsDadosAtualizacao.Tables(t).Rows.Count - 1
                    dtEditados.Rows.Add(DsDadosAtualizacao.Tables(t).TableName, DsDadosAtualizacao.Tables(t).Rows(x).Item("id"))
                    DsDadosAtualizacao.Tables(t).Rows(x).Item("id") = 0
                Next
            Next

            If EnviouCadastro = True Then
                ' The first send uses the CADASTRO sector with store id 0; only when it returns
                ' True are the web menu send, the marking of rows and the image upload done.
                ' GetAwaiter.GetResult blocks this thread until each send finishes.
                If utilitarios.GerenciadorWebEnviaDadosProvedor(DsDadosAtualizacao, CytaRio.SetorEnvioFechamentoEnum.CADASTRO, excluirCadastros, 0, setoresExportacao).GetAwaiter.GetResult Then
                    ' The web menu send carries the same set with the real store id; its Boolean
                    ' result is not checked, so the rows are marked whether or not it succeeds.
                    utilitarios.GerenciadorWebEnviaDadosProvedor(DsDadosAtualizacao, CytaRio.SetorEnvioFechamentoEnum.CARDÁPIO_WEB, excluirCadastros, idlojaEnvio, setoresExportacao).GetAwaiter.GetResult()
                    ' Passes 0 with every recorded pair, so each table and id sent in this call
                    ' goes to EditaTabelasCadastros; client, contact and address ids are not in
                    ' the list.
                    Call EditaTodasTabelasCadastro(0, dtEditados)
                    ' A failure while sending images is discarded, so it cannot change the outcome
                    ' once the data has been sent and the rows marked.
                    Try
                        Call EnviaImagemProvedor(DsDadosAtualizacao, versaoSistema)
                    Catch ex As Exception
                    End Try
                Else
                    ' When the first send returns False, the text in utilitarios.Ocorrencia
                    ' becomes the exception message; the outer catch rewraps it, and neither the
                    ' row marking nor the legacy export runs.
                    Throw New Exception(utilitarios.Ocorrencia)
                End If

                excluirCadastros = False
                EnviouCadastro = False
                DsDadosAtualizacao = New DataSet

                ' Lets the Windows Forms message loop process pending events before the legacy
                ' export starts.
                System.Windows.Forms.Application.DoEvents()
                Try
                    ' Without explicit sectors the legacy export covers only Produtos; a list
                    ' passed by the caller is used as is.
                    If IsNothing(setoresExportacao) Then
                        setoresExportacao = New List(Of GwEnum.Requisicoes.SetoresExportacaoCardapio)
                        setoresExportacao.Add(New GwEnum.Requisicoes.SetoresExportacaoCardapio With {.cardapio = "Produtos"})
                    End If
                    Call EnvioCadastroVersaoAntiga(idlojaEnvio, setoresExportacao)
                Catch ex As Exception
                    ' Legacy export errors are logged through GravaErroGeral and not rethrown, so
                    ' they never change this method's result.
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, False)
                End Try
            End If

            Return True
        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack do not reach the
            ' caller.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False without creating a file when export to the previous version is off or no
    ''' sector list is given; otherwise writes one XML file for all requested sectors, zips it and
    ''' uploads it twice, returning True even if an upload returns False.
    ''' </summary>
    Public Function EnvioCadastroVersaoAntiga(idlojaEnvio As Long, setorEnvio As List(Of GwEnum.Requisicoes.SetoresExportacaoCardapio)) As Boolean
        ' Store id, then day, month, year, minute, second and millisecond zero-padded, with no
        ' separators. The hour is not part of the name.
        Dim NomeArquivo As String = idlojaEnvio & Date.Now.ToString("ddMMyyyymmssfff", System.Globalization.CultureInfo.InvariantCulture) & ".xml"
        ' Keeps the plain .xml name, because NomeArquivo gets .zip appended later and the cleanup
        ' still needs the original.
        Dim NomeArquivoSemExt As String = NomeArquivo
        Dim xml As XmlTextWriter = Nothing
        Try
            Call Inicializar()

            ' Inicializar runs first so the configuration read here is loaded.
            If Not configuracao.Geral.ExportarVersaoAnterior Then
                Return False
            End If

            If IsNothing(setorEnvio) Then
                Return False
            End If

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Temp") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Temp")
            End If

            ' With a null encoding the writer emits UTF-8, and no XML declaration is written
            ' before the root element.
            xml = New XmlTextWriter(Application.StartupPath & "\Temp\" & NomeArquivo, Nothing)
            'dados do arquivo
            xml.WriteStartElement("cadastros")

            ' A sector name must match a Case exactly to add anything; unknown names are skipped
            ' and a name repeated in the list writes its tables again. All tables go under the one
            ' cadastros root, in the order listed.
            For Each dadosSetor As GwEnum.Requisicoes.SetoresExportacaoCardapio In setorEnvio
                Select Case dadosSetor.cardapio
                    Case "Forma de Recebimento"
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_formas_recebimento", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_formas_recebimento_ifood", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_planoreceita", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_planodespesa", xml)
                    Case "Operadores"
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_perfil", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_usuarios", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_entregadores", xml)
                    Case "Produtos"
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_delivery_sms", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "mirevel", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_grupo", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_grupo_ordenacao", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_setoresimpressao", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_estoque_unidade", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_produto", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_montagem_produto", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_opcao_pizza", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_opcao_borda", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_combo", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_combo_opcional", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_cadservico", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_estoque_fichatecnica", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_setores_estoque", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_demarcacao", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_produto_itens", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_produto_imposto", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_bilheteiro_cobranca", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_bilheteiro_ingresso", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_cadobs", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_caddesconto", xml)
                        TratamentoTbCadastroVersaoAntiga(idlojaEnvio, "gw_caddesconto_subgrupo", xml)


                End Select

            Next

            ' Closing the root and the writer flushes the file to disk before it is copied and
            ' compressed.
            xml.WriteEndElement()
            xml.Close()

            'compacta arquivo
            System.IO.File.Copy(Application.StartupPath & "\Temp\" & NomeArquivo, System.IO.Path.GetTempPath() & NomeArquivo)
            ' The zip is built from the copy in the user's temp folder, and it is written to Temp as
            ' "name.xml.zip".
            utilitarios.CompactarArquivo(System.IO.Path.GetTempPath() & NomeArquivo, Application.StartupPath & "\Temp\" & NomeArquivo & ".zip")

            ' From here on NomeArquivo is the zip name, which both uploads and the cleanup use.
            NomeArquivo = NomeArquivo & ".zip"
            'envia arquivo compactado

            If utilitarios.UpLoadArquivo(String.Format("{0}fechamentos/fechamento.php?caminho=&slots=0",
                                                       GwEnum.Urls.UrlProvedorBase.Replace("office", "")), Application.StartupPath & "\Temp\" & NomeArquivo) Then
                ' The second upload runs only after the first succeeds and sends the zip again,
                ' with the file name, store id, sector CADASTRO and fixed register and closing
                ' numbers of 1 in the query string. For both calls the provider base URL has every
                ' occurrence of office removed.
                If utilitarios.UpLoadArquivo(String.Format("{0}fechamentos/gravanumerofechamento.php?arquivo=",
                                                           GwEnum.Urls.UrlProvedorBase.Replace("office", "")) & NomeArquivo & "&idloja=" & idlojaEnvio & "&setor=CADASTRO&numero_caixa=1&numero_fechamento=1", Application.StartupPath & "\Temp\" & NomeArquivo) Then
                    'apaga arquivo
                    System.IO.File.Delete(Application.StartupPath & "\Temp\" & NomeArquivo)
                    ' Replace strips .zip to get back the XML name, so the XML in Temp and the
                    ' copy in the user's temp folder are deleted along with the zip; the files
                    ' stay on disk if either upload returns False.
                    System.IO.File.Delete(Application.StartupPath & "\Temp\" & Replace(NomeArquivo, ".zip", ""))
                    System.IO.File.Delete(System.IO.Path.GetTempPath() & Replace(NomeArquivo, ".zip", ""))
                    System.IO.File.Delete(System.IO.Path.GetTempPath() & NomeArquivoSemExt)
                End If

            End If

            Return True
        Catch ex As Exception
            ' The writer is closed first so its file handle is released before the deletes.
            If xml IsNot Nothing Then xml.Close()

            ' NomeArquivo may still be the XML name if the failure came before the zip step, and
            ' Replace leaves such a name unchanged; File.Delete does not throw for a missing file,
            ' so each delete is attempted whatever stage was reached.
            System.IO.File.Delete(Application.StartupPath & "\Temp\" & NomeArquivo)
            System.IO.File.Delete(Application.StartupPath & "\Temp\" & Replace(NomeArquivo, ".zip", ""))
            System.IO.File.Delete(System.IO.Path.GetTempPath() & Replace(NomeArquivo, ".zip", ""))
            System.IO.File.Delete(System.IO.Path.GetTempPath() & NomeArquivoSemExt)

            ' Rethrows the original exception with its stack, so GerenciadorWebEnviaCadastro's
            ' catch can log it.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Writes one element named after the table, holding one child per row of that store's data
    ''' read from the provider database; an empty result still writes the empty table element. The
    ''' caller owns the writer and closes it.
    ''' </summary>
    Private Function TratamentoTbCadastroVersaoAntiga(idlojaEnvio As Long, tabela As String, xml As XmlTextWriter) As Boolean
        Try
            Dim dtDados As DataTable
            Dim valorCampo As String = ""
            Dim tipoCampo As String = ""

            xml.WriteStartElement(tabela)

            'verifica se tabela existe acerta o código para enviar para o servidor
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " +
                                                             utilitarios.ObterCamposTabela(tabela, "id") _
                                                             + " from " & tabela & " where idloja='" & idlojaEnvio & "'",
                                                             CytaRio.TipoConexaoBancoDados.DadosProvedor,
                                                             "",
                                                             "evrafen")

            ' Each row element is the table name with 0 appended, such as gw_produto0, and each
            ' column becomes a child element named after the column, in column order.
            For x As Long = 0 To dtDados.Rows.Count - 1
                'adiciona campo timestamp na gravação dos dados
                xml.WriteStartElement(tabela & 0)

                For i = 0 To dtDados.Columns.Count - 1
                    ' A null value is written as an empty element, so in the file a null and an
                    ' empty string look the same.
                    If Not IsDBNull(dtDados.Rows(x).Item(dtDados.Columns(i).ColumnName)) Then
                        valorCampo = dtDados.Rows(x).Item(dtDados.Columns(i).ColumnName)
                        ' The column type name without its System. prefix chooses the formatting:
                        ' Double and Decimal go to FormataMoedaMysql with 4, Date to
                        ' FormataDataMysql and DateTime to FormataDataHoraMysql; any other type is
                        ' written as its string conversion.
                        tipoCampo = Replace(dtDados.Columns(i).DataType.ToString, "System.", "")

                        Select Case tipoCampo
                            Case "Double", "Decimal"
                                valorCampo = utilitarios.FormataMoedaMysql(valorCampo, 4, True)
                            Case "Date"
                                valorCampo = utilitarios.FormataDataMysql(valorCampo)
                            Case "DateTime"
                                valorCampo = utilitarios.FormataDataHoraMysql(valorCampo)
                        End Select

                        xml.WriteElementString(dtDados.Columns(i).ColumnName, valorCampo)
                    Else
                        xml.WriteElementString(dtDados.Columns(i).ColumnName, "")
                    End If
                Next
                xml.WriteEndElement()

            Next
            xml.WriteEndElement()

            Return True
        Catch ex As Exception
            ' Any error propagates with the writer left mid-element; EnvioCadastroVersaoAntiga's
            ' catch then closes it and deletes the partial file.
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Calls EditaTabelasCadastros once per row of dtDados, passing its nometabela, the given
    ''' valorCampo and its id, so dtDados needs both columns. Rows run in order and stop at the
    ''' first failure, leaving earlier rows already edited; the error comes back with only its
    ''' message.
    ''' </summary>
    Public Function EditaTodasTabelasCadastro(valorCampo As Integer, dtDados As DataTable) As Boolean
        Try
            Call Inicializar()
            For x = 0 To dtDados.Rows.Count - 1
                Call EditaTabelasCadastros(dtDados.Rows(x).Item("nometabela"), valorCampo, dtDados.Rows(x).Item("id"))
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region
End Class
