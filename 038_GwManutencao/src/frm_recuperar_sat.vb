' Rebuilds the sales of a cash-register closing from SAT fiscal XML files. BuscarCaixas reads the
' store id from the licence, lists the closings in the date range and, outside per-PC mode, lists
' the fiscal documents for the period. In per-PC mode, FiltraPorPc downloads each XML for the
' selected closing's day and keeps only those whose additional info names that closing's PC
' number. Gravar reopens the selected closing, clears product block flags, marks each pedido's
' existing rows as excluded, relaunches products and payments from the XML, and then restores the
' block flags. idloja is set only by PreencherGrid, so that method must run before any listing or
' import.
Imports System.IO
Imports Newtonsoft.Json
Imports GwOffice.Models
Imports GwEnum
Imports GwFiscal
Imports CytaRio
Imports DevExpress.Utils

Public Class frm_recuperar_sat
    Dim caminho As String
    ''' <summary>
    ''' Store id taken from the first licence client in PreencherGrid. It stays 0 until then, and
    ''' every query and listing filters by it.
    ''' </summary>
    Dim idloja As Long = 0
    ''' <summary>
    ''' Fiscal documents for the current operation. FiltraPorPc fills it with all documents of the
    ''' chosen day, and Gravar replaces it with the rows it will import.
    ''' </summary>
    Dim listaGwFiscal As List(Of gw_fiscal)
    ''' <summary>
    ''' Shared filter option. Each method sets it just before calling GetListagemFiscal, so no
    ''' earlier value carries over.
    ''' </summary>
    Dim filtro As Enuns.OpcaoFiltroFiscal = Enuns.OpcaoFiltroFiscal.PorPeriodo
    ''' <summary>
    ''' Ids of products whose block flag was cleared by BloqueioDesbloequeioProdutos(True). The
    ''' False call sets the flag back on exactly these ids.
    ''' </summary>
    Dim dtProdutosBloqueados As New DataTable

    ''' <summary>
    ''' Builds the grid columns, empties both grids and resets the checkboxes and dates.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Me.NovoForm()
    End Sub

    ''' <summary>
    ''' Both dates are set to today, so the first search covers a single day. Exceptions here are
    ''' swallowed without logging.
    ''' </summary>
    Public Sub NovoForm()
        Try
            Me.CriarGrid()
            Me.LimparForm()
            chkPorPC.Checked = False
            chkNPedidoInexistente.Checked = False
            Me.dtFinal.EditValue = Date.Now
            Me.dtInicial.EditValue = Date.Now
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds grid columns through CriaColunaGridAtivo, using one configuration object per column.
    ''' The first column of each grid sets limparGrid to True, which clears the old columns, and the
    ''' following ones append. The caixa grid is rebuilt only outside per-PC mode. The fiscal grid's
    ''' footer count, date search, value sum and multi-select follow chkPorPC.
    ''' </summary>
    Public Sub CriarGrid()
        Dim configuracao As cls_configuracao_grid
        Try
            If chkPorPC.Checked = False Then
                configuracao = New cls_configuracao_grid
                configuracao.grdControl = grdControlCaixa
                configuracao.grdView = grdViewCaixa
                configuracao.limparGrid = True
                configuracao.captionDaColuna = "IDLoja"
                configuracao.nomeCampoTabela = "idloja"
                configuracao.larguraFixa = False
                configuracao.tipoColuna = FormatType.Numeric
                configuracao.exibirCampoAgrupamento = False
                configuracao.exibirRodape = False
                configuracao.configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}
                utilitarios.CriaColunaGridAtivo(configuracao)
                configuracao = New cls_configuracao_grid
                configuracao.grdControl = grdControlCaixa
                configuracao.grdView = grdViewCaixa
                configuracao.limparGrid = False
                configuracao.captionDaColuna = "Nº Caixa"
                configuracao.nomeCampoTabela = "numero_caixa"
                configuracao.tipoColuna = FormatType.Numeric
                configuracao.configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}
                utilitarios.CriaColunaGridAtivo(configuracao)
                configuracao = New cls_configuracao_grid
                configuracao.grdControl = grdControlCaixa
                configuracao.grdView = grdViewCaixa
                configuracao.limparGrid = False
                configuracao.captionDaColuna = "Nº Fechamento"
                configuracao.nomeCampoTabela = "numero_fechamento"
                configuracao.tipoColuna = FormatType.Numeric
                configuracao.configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}
                utilitarios.CriaColunaGridAtivo(configuracao)
                configuracao = New cls_configuracao_grid
                configuracao.grdControl = grdControlCaixa
                configuracao.grdView = grdViewCaixa
                configuracao.limparGrid = False
                configuracao.captionDaColuna = "Nome Operador"
                configuracao.nomeCampoTabela = "nome_operador"
                configuracao.tipoColuna = FormatType.Custom
                configuracao.configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}
                utilitarios.CriaColunaGridAtivo(configuracao)
            End If
            ' The fiscal grid is always rebuilt. The operator column carries a Count summary, but
            ' it is shown only when per-PC mode enables the footer.
            configuracao = New cls_configuracao_grid
            configuracao.grdControl = grdControlFiscal
            configuracao.grdView = grdViewFiscal
            configuracao.limparGrid = True
            configuracao.captionDaColuna = "Nome Operador"
            configuracao.nomeCampoTabela = "nome_operador"
            configuracao.exibirRodape = chkPorPC.Checked
            configuracao.tipoColuna = FormatType.Custom
            configuracao.habilitaSomaDaColuna = True
            configuracao.tipoCalculo = DevExpress.Data.SummaryItemType.Count
            configuracao.configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}
            utilitarios.CriaColunaGridAtivo(configuracao)
            configuracao = New cls_configuracao_grid
            configuracao.grdControl = grdControlFiscal
            configuracao.grdView = grdViewFiscal
            configuracao.limparGrid = False
            configuracao.captionDaColuna = "Data base"
            configuracao.nomeCampoTabela = "data_base"
            configuracao.colunaVisivel = True
            configuracao.habilitarProcuraColuna = chkPorPC.Checked
            configuracao.tipoColuna = FormatType.None
            configuracao.configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}
            utilitarios.CriaColunaGridAtivo(configuracao)
            configuracao = New cls_configuracao_grid
            configuracao.grdControl = grdControlFiscal
            configuracao.grdView = grdViewFiscal
            configuracao.limparGrid = False
            configuracao.captionDaColuna = "Valor"
            configuracao.nomeCampoTabela = "valor"
            ' The value column is summed only in per-PC mode and is shown in currency format with
            ' 2 decimals.
            configuracao.habilitaSomaDaColuna = chkPorPC.Checked
            configuracao.formatacaoDoCampo = "{0:c2}"
            configuracao.tipoColuna = FormatType.Custom
            configuracao.tipoCalculo = DevExpress.Data.SummaryItemType.Sum
            configuracao.configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}
            utilitarios.CriaColunaGridAtivo(configuracao)
            ' With MultiSelect off, only one caixa can be chosen. Gravar and FiltraPorPc read the
            ' focused row as the selected closing.
            grdViewCaixa.OptionsSelection.MultiSelect = False
            grdViewCaixa.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewFiscal.BestFitColumns()
            ' Multi-select is on only in per-PC mode. Gravar then imports every checked row, while
            ' outside that mode it uses only the first selected row's operator.
            grdViewFiscal.OptionsSelection.MultiSelect = chkPorPC.Checked
            grdViewFiscal.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewFiscal.OptionsSelection.CheckBoxSelectorColumnWidth = 40
            grdViewFiscal.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the licence data, creating the object if needed, and takes the store id from the first
    ''' client. It then binds the closings between the two dates to the caixa grid. It must run
    ''' before PreencherGridSat, FiltraPorPc or Gravar, because they depend on idloja.
    ''' </summary>
    Public Sub PreencherGrid()
        Try
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            licenca.ObterDadosLicenca()
            idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlCaixa.DataSource = vendas.Abertura.GetListagemFechamentos(idloja, dtInicial.EditValue, dtFinal.EditValue)
            grdViewCaixa.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the store's NFe-model fiscal documents for the date range with no operator filter. The
    ''' chkNPedidoInexistente checkbox switches the filter from period to the NPedidoInexistente
    ''' option.
    ''' </summary>
    Public Sub PreencherGridSat()
        Try
            If IsNothing(vendas) Then
                vendas = New TorvaBex.Vendas
            End If
            filtro = Enuns.OpcaoFiltroFiscal.PorPeriodo
            If chkNPedidoInexistente.Checked = True Then
                filtro = Enuns.OpcaoFiltroFiscal.NPedidoInexistente
            End If
            grdControlFiscal.DataSource = vendas.fiscal.GetListagemFiscal(Enuns.DFeModeloDocumento.NFe, filtro, idloja, dtInicial.EditValue, dtFinal.EditValue, "")
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' When bloquear is True, it reads the ids of the store's products with bloqueado=1, sets all
    ''' of them to 0 and keeps those ids. When it is False, it sets bloqueado=1 back on each kept
    ''' id, one UPDATE per id. Example: if ids 5 and 8 are blocked, True unblocks both and stores
    ''' them, and False re-blocks only 5 and 8. Calls must alternate: a second True before a False
    ''' finds nothing blocked and overwrites the kept list with an empty one, so nothing would be
    ''' restored.
    ''' </summary>
    Public Sub BloqueioDesbloequeioProdutos(bloquear As Boolean)
        Dim dtDesbloquerar As New DataTable
        Try
            If bloquear Then
                dtDesbloquerar = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_bloqueio where idloja='" & idloja & "' AND bloqueado=1", TipoConexaoBancoDados.VendasLocal, "", "evrafen")
                ' If nothing is blocked, the UPDATE is skipped and the kept list becomes empty, so
                ' the later False call does nothing.
                If dtDesbloquerar.Rows.Count > 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_bloqueio set bloqueado=0 where idloja='" & idloja & "' AND bloqueado=1", TipoConexaoBancoDados.VendasLocal, "", "evrafen")
                End If
                dtProdutosBloqueados = dtDesbloquerar
            Else

                If dtProdutosBloqueados.Rows.Count > 0 Then
                    For index = 0 To dtProdutosBloqueados.Rows.Count - 1
                        utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_bloqueio set bloqueado=1 where idloja='" & idloja & "' AND id='" & dtProdutosBloqueados.Rows(index).Item("id") & "'", TipoConexaoBancoDados.VendasLocal, "", "evrafen")
                    Next
                End If

            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Imports the chosen fiscal documents into the selected closing. It exits early unless both a
    ''' caixa row and at least one fiscal row are selected. Database changes are applied document by
    ''' document, so a failure midway leaves the earlier documents already rewritten.
    ''' </summary>
    Public Sub Gravar()
        Dim dataRowFiscal, selecionado, dataRowCaixa As DataRow
        Dim rowIndex As Integer()
        Dim numeroPedido, idVendaSat As Long
        Dim operador As String
        Dim novaBase As Date
        Dim sat As cls_fiscal_sat
        Dim dtxmlSat As DataTable
        Dim new_row As DataRow
        Dim indexNM As Integer()
        Dim jsonString As String
        Dim rowFiltrado As DataRow
        Try
            dataRowFiscal = Nothing
            selecionado = Nothing
            dataRowCaixa = Nothing
            rowIndex = grdViewFiscal.GetSelectedRows
            numeroPedido = 0
            idVendaSat = 0
            operador = ""
            dtxmlSat = New DataTable

            ' With a grid lacking a selection, no import happens; the listing is refreshed
            ' instead. Outside per-PC mode, Filtrar only validates the dates.
            If grdViewCaixa.GetSelectedRows.Length <= 0 Or grdViewFiscal.GetSelectedRows.Length <= 0 Then
                If Me.chkPorPC.Checked = False Then
                    Filtrar()
                Else
                    FiltraPorPc()
                End If
                Exit Sub
            End If
            ' The operator comes from the first selected fiscal row. Outside per-PC mode, it
            ' narrows the document list to that operator.
            operador = grdViewFiscal.GetRowCellValue(rowIndex(0), "nome_operador").ToString
            selecionado = grdViewCaixa.GetFocusedDataRow
            If IsNothing(selecionado) Then
                Exit Sub
            End If
            If IsNothing(operador) Then
                Exit Sub
            End If
            filtro = Enuns.OpcaoFiltroFiscal.SelecaoManual
            ' Copies the checked rows into a table whose column names match gw_fiscal properties.
            ' The table is serialized to JSON and read back, which gives a List(Of gw_fiscal)
            ' without mapping by hand. The operator name comes from the selected caixa, not the
            ' fiscal row.
            If chkPorPC.Checked = True Then
                indexNM = grdViewFiscal.GetSelectedRows
                dtxmlSat.Columns.Add("nome_operador")
                dtxmlSat.Columns.Add("data_base")
                dtxmlSat.Columns.Add("chave_nfe_nfce")
                dtxmlSat.Columns.Add("valor", GetType(Double))
                dtxmlSat.Columns.Add("caminho_servidor")
                dtxmlSat.Columns.Add("numero_pedido")
                dtxmlSat.Columns.Add("codigo_operador")
                For Each row As Integer In indexNM
                    rowFiltrado = dtxmlSat.NewRow
                    new_row = grdViewFiscal.GetDataRow(row)

                    rowFiltrado("data_base") = new_row("data_base")
                    rowFiltrado("nome_operador") = selecionado("nome_operador")
                    rowFiltrado("valor") = new_row("valor")
                    rowFiltrado("chave_nfe_nfce") = new_row("chave_nfe_nfce")
                    rowFiltrado("caminho_servidor") = new_row("caminho_servidor")
                    rowFiltrado("numero_pedido") = new_row("numero_pedido")
                    rowFiltrado("codigo_operador") = new_row("codigo_operador")
                    dtxmlSat.Rows.Add(rowFiltrado)

                Next
                jsonString = JsonConvert.SerializeObject(dtxmlSat, Formatting.Indented)
                Me.listaGwFiscal = JsonConvert.DeserializeObject(Of List(Of gw_fiscal))(jsonString)
            Else
                ' Outside per-PC mode, this lists every document of the selected closing's day for
                ' that operator. It does not use which fiscal rows were checked.
                listaGwFiscal = vendas.fiscal.GetListagemFiscal(Enuns.DFeModeloDocumento.NFe, filtro, idloja, selecionado("data_base"), selecionado("data_base"), operador)
            End If
            ' Reopens the closing (fechado=0) before any sale is relaunched into it.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set fechado=0 where numero_fechamento=" & selecionado("numero_fechamento") & " and idloja=" & selecionado("idloja"), TipoConexaoBancoDados.VendasLocal, "", "evrafen")
            ' Block flags stay cleared for the whole relaunch. The Finally below restores them
            ' even if a document throws.
            Call BloqueioDesbloequeioProdutos(True)
            Try
                ' For each document, the title bar shows its key, and DoEvents lets the form
                ' repaint during the loop. A copy already in Temp is reused, while FiltraPorPc
                ' always downloads a fresh one.
                For Each file As gw_fiscal In Me.listaGwFiscal
                    Me.Text = " xml: " & file.chave_nfe_nfce
                    Application.DoEvents()
                    sat = New cls_fiscal_sat
                    ' A document without a server path ends the whole loop. The Finally re-blocks
                    ' products, the outer Catch logs the error, and the success message is not
                    ' shown.
                    If IsNothing(file.caminho_servidor) Then
                        Throw New Exception("Caminho xml " & file.id & " não encontrado ")
                    End If
                    If Not IO.File.Exists(Application.StartupPath & "\Temp\" & file.chave_nfe_nfce & ".xml") Then
                        utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & file.caminho_servidor, Application.StartupPath & "\Temp\" & file.chave_nfe_nfce & ".xml")
                    End If
                    sat.DeserializaXml(Application.StartupPath & "\Temp\" & file.chave_nfe_nfce & ".xml", TipoEmissorSistema.SAT, StatusOperacao.EMITIDO, TipoArquivoCupomFiscalEnum.ARQUIVO, False)
                    ' The pedido's existing sale and caixa-detail rows are flagged as excluded
                    ' before the XML items and payments are written again for it.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1 where numero_pedido=" & file.numero_pedido & " and idloja=" & selecionado("idloja"), TipoConexaoBancoDados.VendasLocal, "", "evrafen")
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set excluido=1 where numero_pedido=" & file.numero_pedido & " and idloja=" & selecionado("idloja"), TipoConexaoBancoDados.VendasLocal, "", "evrafen")
                    Call GravarProdutoXmlSat(selecionado("numero_fechamento"), file.numero_pedido, selecionado("numero_caixa"), file.codigo_operador, sat.XmlSat.informacao.detalhes)
                    Call GravarRecebimentoXmlSat(sat.XmlSat.informacao.pgto.MP, selecionado("numero_fechamento"))
                    ' After relaunching, the pedido's rows are moved to the selected closing's
                    ' caixa number, and the write-off is completed for that caixa.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_caixa=" & selecionado("numero_caixa") & " where numero_pedido=" & file.numero_pedido & " and idloja=" & selecionado("idloja"), TipoConexaoBancoDados.VendasLocal, "", "evrafen")
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set numero_caixa=" & selecionado("numero_caixa") & " where numero_pedido=" & file.numero_pedido & " and idloja=" & selecionado("idloja"), TipoConexaoBancoDados.VendasLocal, "", "evrafen")
                    vendas.ConcluiBaixa(selecionado("numero_caixa"))
                Next
            Finally
                Call BloqueioDesbloequeioProdutos(False)
            End Try
            MessageBox.Show("Importação concluída!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one caixa receipt per payment entry in the XML. Every entry is recorded as
    ''' DINHEIRO/ESPECIE, whatever the method in the file. The XML decimal point is swapped for a
    ''' comma, so "12.50" becomes "12,50" before it is assigned. An exception logs and stops the
    ''' loop, so later entries are not recorded.
    ''' </summary>
    Public Sub GravarRecebimentoXmlSat(recebimento As List(Of MP), numeroFechamento As Integer)
        Try
            For Each item In recebimento
                vendas.Recebimento.Descricao = "DINHEIRO"
                vendas.Recebimento.Tipo = "ESPECIE"
                vendas.Recebimento.Valor = item.vMP.Replace(".", ",")
                vendas.cadastro.FormasRecebimento.Tipo = "ESPECIE"
                vendas.cadastro.FormasRecebimento.Descricao = "DINHEIRO"
                vendas.GravaRecebimentoCaixa(False)
            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Launches each XML item as a product line of the pedido. Items with cProd 9999 are not
    ''' launched; the vUnCom of such an item becomes the Servico value instead. Example: items A
    ''' (cProd 10), 9999 (vUnCom "5.00") and B (cProd 20) give A a Servico of 5,00. Servico is then
    ''' reset to 0, so B gets 0. If there are several 9999 items, the last one wins.
    ''' </summary>
    Public Sub GravarProdutoXmlSat(numeroFechamento As Long, numeroPedido As Integer, numeroCaixa As Integer, codigoOperador As Integer, produtos As List(Of GwFiscal.detalhes))
        Dim servico As Double
        Try
            servico = 0
            ' The first pass runs before any product is launched, so the Servico value is known
            ' even when the 9999 item comes after the product lines in the XML.
            For Each produto In produtos
                If produto.produtos.cProd = 9999 Then
                    servico = produto.produtos.vUnCom.Replace(".", ",")
                End If
            Next
            For Each produto In produtos
                If produto.produtos.cProd = 9999 Then
                    Continue For
                End If
                vendas.LancamentoDados.CodigoProduto = produto.produtos.cProd
                vendas.LancamentoDados.Quantidade = produto.produtos.qCom.Replace(".", ",")
                vendas.LancamentoDados.PrecoVenda = produto.produtos.vUnCom.Replace(".", ",")
                vendas.LancamentoDados.Servico = servico
                ' An empty or missing vDesc gives a discount of 0. Otherwise the comma-converted
                ' text is parsed under the current culture.
                If String.IsNullOrEmpty(produto.produtos.vDesc) Then
                    vendas.LancamentoDados.Desconto = 0
                Else
                    vendas.LancamentoDados.Desconto = Double.Parse(produto.produtos.vDesc.Replace(".", ","))
                End If
                vendas.LancamentoDados.Modulo = 3
                vendas.LancamentoDados.NumeroPedido = numeroPedido
                vendas.LancamentoDados.NumeroTerminalLancamento = numeroCaixa
                vendas.LancamentoDados.SetorLancamentoPedido = TorvaBex.SetorLancamento.CAIXA
                vendas.LancamentoDados.CodigoAtendente = codigoOperador
                ' After each launch, Servico goes back to 0, so only the first launched item
                ' carries the Servico value.
                vendas.GravaProdutoVenda(TorvaBex.SetorLancamento.CAIXA, True, False)
                servico = 0
            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the product by code, used as both the reference and the product code, in the local
    ''' sales database. It returns without launching if the product is not found. If found, it
    ''' launches the product on the caixa with quantity 0. The licence and operations objects are
    ''' local, so a new instance is created on each call.
    ''' </summary>
    Public Sub Recuperar(cod As String)
        Dim ope As GwCadastro.Operacoes
        Dim descricao As String
        Dim licenca As GwLicenca.Gw.Licenca

        Try
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If IsNothing(ope) Then
                ope = New GwCadastro.Operacoes
            End If
            licenca.ObterDadosLicenca()
            ope.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ope.Produtos.DadosGerais.CodigoDeReferencia = cod
            ope.Produtos.DadosGerais.CodigoProduto = cod
            If Not ope.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.VendasLocal, True, True, False, False, "", False) Then
                Exit Sub
            End If
            vendas.LancamentoDados.CodigoProduto = cod
            vendas.LancamentoDados.Quantidade = 0
            vendas.GravaProdutoVenda(TorvaBex.SetorLancamento.CAIXA, True, False)
            descricao = ope.Produtos.DadosGerais.DescricaoProduto
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unbinds both grids. Their columns stay in place.
    ''' </summary>
    Public Sub LimparForm()
        Try
            grdControlCaixa.DataSource = Nothing
            grdControlFiscal.DataSource = Nothing
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a start date is set and is not after the end date. Further work happens only in
    ''' per-PC mode: it rebuilds the columns, loads the closings if none is selected, and then
    ''' filters the documents by PC.
    ''' </summary>
    Public Sub Filtrar()
        Try
            If IsNothing(dtInicial.EditValue) Then
                MessageBox.Show("Selecione data inicial !", "GW", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2)
                dtInicial.Select()
                Exit Sub
            ElseIf CDate(dtInicial.EditValue) > CDate(dtFinal.EditValue) Then
                MessageBox.Show("Data final maior que data inicial !", "GW", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2)
                dtFinal.Select()
                Exit Sub
            End If
            If chkPorPC.Checked = True Then
                Call CriarGrid()
                ' The closings are reloaded only when none is selected, because FiltraPorPc needs
                ' the current selection.
                If grdViewCaixa.GetSelectedRows.Length <= 0 Then
                    Call PreencherGrid()
                End If
                FiltraPorPc()
                Exit Sub
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the dates, rebuilds the columns, clears both grids and loads the closings, which
    ''' sets idloja. The fiscal list is loaded here only outside per-PC mode; in that mode it waits
    ''' for a caixa selection and Filtrar.
    ''' </summary>
    Public Sub BuscarCaixas()
        Try
            If IsNothing(Me.dtInicial.EditValue) Then
                MessageBox.Show("Selecione data inicial !", "GW", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2)
                dtInicial.Select()
                Exit Sub
            ElseIf CDate(dtInicial.EditValue) > CDate(dtFinal.EditValue) Then
                MessageBox.Show("Data final maior que data inicial !", "GW", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2)
                dtFinal.Select()
                Exit Sub
            End If
            Call CriarGrid()
            Call LimparForm()
            Call PreencherGrid()
            If chkPorPC.Checked = False Then
                Call PreencherGridSat()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists all of the store's documents for the selected closing's day. It downloads each XML
    ''' again and keeps only those whose PC number in the additional info equals the closing's caixa
    ''' number. The kept rows are bound to the fiscal grid, where Gravar picks them up.
    ''' </summary>
    Public Sub FiltraPorPc()
        Dim dtListaSat As New DataTable
        Dim selecionado, rowFiltrado As DataRow
        Dim sat As cls_fiscal_sat
        Dim tmp() As String
        Dim pc, pcCaixa As String
        Try

            If Not grdViewCaixa.GetSelectedRows.Length > 0 Then
                MessageBox.Show("Necessário seleciona um caixa, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            selecionado = grdViewCaixa.GetFocusedDataRow
            filtro = Enuns.OpcaoFiltroFiscal.Todos
            listaGwFiscal = vendas.fiscal.GetListagemFiscal(Enuns.DFeModeloDocumento.NFe, filtro, idloja, selecionado("data_base"), selecionado("data_base"), "EVRAFEN")
            dtListaSat.Columns.Add("nome_operador")
            dtListaSat.Columns.Add("data_base")
            dtListaSat.Columns.Add("chave_nfe_nfce")
            dtListaSat.Columns.Add("valor", GetType(Double))
            dtListaSat.Columns.Add("caminho_servidor")
            dtListaSat.Columns.Add("numero_pedido")
            dtListaSat.Columns.Add("codigo_operador")
            For Each file As gw_fiscal In Me.listaGwFiscal
                Me.Text = " xml: " & file.chave_nfe_nfce
                Application.DoEvents()
                sat = New cls_fiscal_sat

                If IsNothing(file.caminho_servidor) Then
                    Throw New Exception("Caminho xml ID: " & file.id & " não encontrado ")
                End If
                ' A cached file is deleted so that the XML read, and later reused by Gravar, is
                ' the current server copy.
                If IO.File.Exists(Application.StartupPath & "\Temp\" & file.chave_nfe_nfce & ".xml") Then
                    IO.File.Delete(Application.StartupPath & "\Temp\" & file.chave_nfe_nfce & ".xml")
                End If
                utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & file.caminho_servidor, Application.StartupPath & "\Temp\" & file.chave_nfe_nfce & ".xml")
                sat.DeserializaXml(Application.StartupPath & "\Temp\" & file.chave_nfe_nfce & ".xml", TipoEmissorSistema.SAT, StatusOperacao.EMITIDO, TipoArquivoCupomFiscalEnum.ARQUIVO, False)
                ' The additional info is split on the literal two characters backslash-n, and the
                ' second segment is then split on "Pc:". Example: "x\nPc: 3" gives " 3", trimmed
                ' to "3". If either marker is missing, the index throws and the whole listing
                ' aborts without updating the grid.
                tmp = Split(Split(sat.XmlSat.informacao.infAdic.infCpl, "\n")(1), "Pc:")
                pc = Trim(tmp(1).ToString)
                pcCaixa = selecionado("numero_caixa").ToString
                ' The match is an exact text comparison, so "03" does not match caixa "3".
                If String.Compare(pc, pcCaixa) = 0 Then
                    rowFiltrado = dtListaSat.NewRow
                    ' The data_base column receives the operation date and time, not the closing's
                    ' base date.
                    rowFiltrado("data_base") = file.datahora_operacao
                    rowFiltrado("nome_operador") = selecionado("nome_operador")
                    rowFiltrado("valor") = file.valor
                    rowFiltrado("chave_nfe_nfce") = file.chave_nfe_nfce
                    rowFiltrado("caminho_servidor") = file.caminho_servidor
                    rowFiltrado("numero_pedido") = file.numero_pedido
                    rowFiltrado("codigo_operador") = file.codigo_operador
                    dtListaSat.Rows.Add(rowFiltrado)
                End If
            Next
            Me.grdControlFiscal.DataSource = dtListaSat
            Me.grdViewFiscal.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Desenvolvimento, True)
        End Try
    End Sub


    ''' <summary>
    ''' Clears the grids and hides the form rather than closing it, so the instance and its fields
    ''' remain for the next use.
    ''' </summary>
    Public Sub Fechar()
        LimparForm()
        Me.Hide()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Call Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Call Gravar()
    End Sub

    ''' <summary>
    ''' Esc closes the form, F3 filters only in per-PC mode, and F5 runs the import.
    ''' </summary>
    Private Sub frm_recuperar_sat_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call Fechar()
        End If
        If e.KeyCode = Keys.F3 And chkPorPC.Checked = True Then
            Call Filtrar()
        End If
        If e.KeyCode = Keys.F5 Then
            Call Gravar()
        End If
    End Sub

    Private Sub btnFiltrar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFiltrar.ItemClick
        Call Filtrar()
    End Sub

    Private Sub btnCaixas_Click(sender As Object, e As EventArgs) Handles btnCaixas.Click
        Call BuscarCaixas()
    End Sub

    ''' <summary>
    ''' Shows the filter group only in per-PC mode. The grid columns are not rebuilt here; that
    ''' happens at the next BuscarCaixas or Filtrar.
    ''' </summary>
    Private Sub chkPorPC_CheckedChanged(sender As Object, e As EventArgs) Handles chkPorPC.CheckedChanged
        If chkPorPC.Checked = True Then
            rpgFiltar.Visible = True
        Else
            rpgFiltar.Visible = False
        End If
    End Sub

    Private Sub frm_recuperar_sat_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub frm_recuperar_sat_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

End Class
