''' <summary>
''' Splits the commission of one sale, or a repique value, among several attendants. The upper grid
''' lists either the orders of codigoAtendente (optSetor index 0) or its repiques (index 1).
''' CarregaDadosPedido takes the focused row and fills the order number and total labels. Each
''' attendant code and value typed in is checked by ConsulaAtendente and ValidaLancamento, added to
''' dtLancados and shown in the lower grid. ValidaLancamento also recomputes the launched and
''' pending labels. Gravar accepts only when the pending total is zero, then sends one
''' DivisaoComissao per row to GravaDivisaoComissao and reloads the form.
''' </summary>
Public Class frm_divisao_comissao
    Dim utilitarios As CytaRio.Funcoes
    Dim vendas As TorvaBex.Vendas
    Dim licenca As GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Incremented once per recorded entry and not reset by NovoLancamento, so each entry gets a
    ''' distinct contador for the form's lifetime; ExcluiLancamento relies on that to find the row
    ''' to delete.
    ''' </summary>
    Dim contadorLancamento As Integer = 0

    ''' <summary>
    ''' Set by the caller before the form is shown; every order, item and repique query filters by
    ''' it, and Gravar sends it as codigo_atendente_origem.
    ''' </summary>
    Public codigoAtendente As Long

    ''' <summary>
    ''' Backing table of the lower grid, rebuilt empty by NovoLancamento; contador and numero_pedido
    ''' are kept here but get no grid column in CriaGrid.
    ''' </summary>
    Private dtLancados As DataTable

    Public Sub New()

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        utilitarios = New CytaRio.Funcoes
        licenca = New GwLicenca.Gw.Licenca
        vendas = New TorvaBex.Vendas

        ' Server configuration and license data are loaded before any query, because
        ' CarregaPedidos and ConsulaAtendente read the store id from licenca.Cliente(0).
        utilitarios.ObterConfigServidor()
        licenca.ObterDadosLicenca()

        ' Builds the orders-mode columns at construction, before NovoFormLoad sets optSetor, so
        ' the grids have columns even before data is bound.
        CriaGrid(True)

    End Sub

    ''' <summary>
    ''' Defines the columns of both grids through CriaColunaGridAtivo. The first call for each grid
    ''' passes limparGrid True and later calls pass False, so columns accumulate in the order shown.
    ''' The key column follows optSetor.SelectedIndex rather than isPedidos; callers pass True only
    ''' in mode 0 and False only in mode 1, so the two agree.
    ''' </summary>
    Public Sub CriaGrid(isPedidos As Boolean)
        Try

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlPedidos,
                                                                                          .grdView = Me.grdViewPedidos,
                                                                                          .exibirCampoAgrupamento = False,
                                                                                          .exibirRodape = True,
                                                                                          .limparGrid = True,
                                                                                          .nomeCampoTabela = CStr(IIf(optSetor.SelectedIndex = 0, "numero_pedido", "id")),
                                                                                          .captionDaColuna = CStr(IIf(optSetor.SelectedIndex = 0, "Nº Pedido", "id")),
                                                                                          .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                                        .tamanhoFonte = 14}})

            ' Mesa and limite exist only in the orders listing; limite is the item count that
            ' CarregaPedidos adds to each order row.
            If isPedidos Then

                utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlPedidos,
                                                                                          .grdView = Me.grdViewPedidos,
                                                                                          .exibirCampoAgrupamento = False,
                                                                                          .limparGrid = False,
                                                                                          .nomeCampoTabela = "mesa",
                                                                                          .captionDaColuna = "Mesa/Cartão",
                                                                                          .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                                        .tamanhoFonte = 14}})
                utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlPedidos,
                                                                                          .grdView = Me.grdViewPedidos,
                                                                                          .exibirCampoAgrupamento = False,
                                                                                          .limparGrid = False,
                                                                                          .nomeCampoTabela = "limite",
                                                                                          .captionDaColuna = "Limite",
                                                                                          .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                                        .tamanhoFonte = 14}})
            End If

            ' The summed currency column is the commission (servico) for orders and valor for
            ' repiques, the same field CarregaDadosPedido uses as the total to split.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlPedidos,
                                                                                          .grdView = Me.grdViewPedidos,
                                                                                          .exibirCampoAgrupamento = False,
                                                                                          .limparGrid = False,
                                                                                          .nomeCampoTabela = CStr(IIf(isPedidos, "servico", "valor")),
                                                                                          .captionDaColuna = CStr(IIf(isPedidos, "Comissão", "Valor")),
                                                                                          .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                          .formatacaoDoCampo = "{0:c2}",
                                                                                          .habilitaSomaDaColuna = True,
                                                                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                                        .tamanhoFonte = 14}})

            ' Attendant grid columns match the codigo_atendente, nome_atendente and valor columns
            ' that NovoLancamento creates in dtLancados.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlAtendente,
                                                                                          .grdView = Me.grdViewAtendente,
                                                                                          .exibirCampoAgrupamento = False,
                                                                                          .exibirRodape = True,
                                                                                          .limparGrid = True,
                                                                                          .nomeCampoTabela = "codigo_atendente",
                                                                                          .captionDaColuna = "Código Atendente",
                                                                                          .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                                        .tamanhoFonte = 14}})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlAtendente,
                                                                                          .grdView = Me.grdViewAtendente,
                                                                                          .exibirCampoAgrupamento = False,
                                                                                          .limparGrid = False,
                                                                                          .nomeCampoTabela = "nome_atendente",
                                                                                          .captionDaColuna = "Nome Atendente",
                                                                                          .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                                        .tamanhoFonte = 14}})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlAtendente,
                                                                                          .grdView = Me.grdViewAtendente,
                                                                                          .exibirCampoAgrupamento = False,
                                                                                          .limparGrid = False,
                                                                                          .nomeCampoTabela = "valor",
                                                                                          .captionDaColuna = "Valor",
                                                                                          .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                          .formatacaoDoCampo = "{0:c2}",
                                                                                          .habilitaSomaDaColuna = True,
                                                                                          .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                                        .tamanhoFonte = 14}})

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VendaControle, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the instance and its fields survive; the Shown handler runs
    ''' NovoFormLoad again when the form reappears.
    ''' </summary>
    Public Sub Fechar()
        Try
            Me.Hide()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets to orders mode, discards entries and reloads. If the index was 1, setting it to 0
    ''' raises optSetor_SelectedIndexChanged, which runs this load once more from inside this call.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            optSetor.SelectedIndex = 0

            NovoLancamento()

            CarregaPedidos()
            ' Returns at once here because the mode is 0; keeping both calls lets each loader
            ' decide by the current mode.
            CarregaRepiques()

            ' Fills the labels from whichever order row is focused after the reload.
            CarregaDadosPedido()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the attendant's orders and, for each one, runs an item query and stores its row count
    ''' as limite, the maximum number of attendants the order can be split among. For example, an
    ''' order whose item query returns 3 rows accepts at most 3 entries.
    ''' </summary>
    Public Sub CarregaPedidos()
        Try

            If optSetor.SelectedIndex <> 0 Then Exit Sub

            CriaGrid(True)

            ' Query parameters are properties on the shared VendasProdutos object and must be set
            ' before ProdutosVendidos is called.
            vendas.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            vendas.Relatorios.VendasProdutos.CodigoAtendente = codigoAtendente
            Dim dtPedidos As DataTable = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.opcaoListarPedidosVenda,
                                                                                           TorvaBex.opcaoAgrupamentoProdutosVendidos.agrupaPorPedidos,
                                                                                           False, False, False, True, "", codigoAtendente, "")

            ' Limite does not come from the query, so the column is added to the returned table
            ' before it is filled.
            dtPedidos.Columns.Add("limite", GetType(Integer))

            For I As Integer = 0 To dtPedidos.Rows.Count - 1

                ' NumeroPedido is set per row before the item query, because ProdutosVendidos
                ' reads it from the object, not from its arguments.
                vendas.Relatorios.VendasProdutos.NumeroPedido = dtPedidos.Rows(I).Item("numero_pedido")

                Dim dtItensPedidos As DataTable = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.itensPedido,
                                                                    TorvaBex.opcaoAgrupamentoProdutosVendidos.agrupaPorProduto,
                                                                    False, False, False, True, "", codigoAtendente, "")
                dtPedidos.Rows(I).Item("limite") = dtItensPedidos.Rows.Count
            Next

            grdControlPedidos.DataSource = dtPedidos
            grdViewPedidos.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a fresh split: a new empty dtLancados, cleared inputs and zeroed totals, and the
    ''' order list and mode selector re-enabled after GravaLancamento locked them.
    ''' </summary>
    Public Sub NovoLancamento()
        Try

            dtLancados = New DataTable
            dtLancados.Columns.Add("codigo_atendente", GetType(Long))
            dtLancados.Columns.Add("nome_atendente", GetType(String))
            dtLancados.Columns.Add("valor", GetType(Decimal))
            dtLancados.Columns.Add("contador", GetType(Integer))
            dtLancados.Columns.Add("numero_pedido", GetType(Long))

            txtCodigo.Text = ""
            lblNomeAtendente.Text = ""
            txtValor.Text = ""
            lblNumeroPedido.Text = ""
            lblTotalPedido.Text = "0,00"
            lblTotalLancado.Text = "0,00"
            lblTotalPendente.Text = "0,00"

            grdControlAtendente.DataSource = Nothing
            lciPedidos.Enabled = True
            lciSetorValores.Enabled = True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Records one entry after these checks, in order: the attendant code must resolve to a CLT
    ''' operator, the value must be numeric and above zero, and ValidaLancamento must accept it. Any
    ''' failure leaves the table unchanged.
    ''' </summary>
    Public Sub GravaLancamento()
        Try

            If Not ConsulaAtendente() Then
                Exit Sub
            End If

            If Not IsNumeric(txtValor.Text) Then
                MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If CDec(txtValor.Text) <= 0 Then
                MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' ValidaLancamento counts txtValor as the value about to be added, rejecting a
            ' duplicate code, an order already at its limit, or a total above the order's. For
            ' example, a total of 100,00 with 60,00 launched accepts 30,00 (pending 10,00) but
            ' rejects 50,00 (pending -10,00).
            Dim podeGravar As Boolean = ValidaLancamento()

            If Not podeGravar Then Exit Sub

            ' After the first entry the order and the mode can no longer change, so every row
            ' belongs to the same order until NovoLancamento or a save.
            lciPedidos.Enabled = False
            lciSetorValores.Enabled = False

            contadorLancamento += 1

            ' The values are passed as text; the DataTable converts them to the Long, Decimal and
            ' Integer column types, so they must already be numeric, as checked above.
            dtLancados.Rows.Add(txtCodigo.Text,
                lblNomeAtendente.Text,
                txtValor.Text,
                contadorLancamento,
                lblNumeroPedido.Text)

            ' Rebinds the grid after the row is added. The totals labels were already set by
            ' ValidaLancamento including this value, so they are not recalculated here.
            CarregaLancamento()

            ' Clears the inputs for the next attendant. txtValor is now empty, so later
            ' recalculations count no pending value.
            txtValor.Text = ""
            txtCodigo.Text = ""
            lblNomeAtendente.Text = ""

            txtCodigo.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the attendant grid to dtLancados and fits the columns; called after each add or delete
    ''' so the grid shows the current table.
    ''' </summary>
    Public Sub CarregaLancamento()
        Try

            grdControlAtendente.DataSource = dtLancados
            grdViewAtendente.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused order or repique into the labels. It calls NovoLancamento first, so any
    ''' entries made for another row are discarded. The total comes from the item commissions in
    ''' orders mode and from the row's valor in repique mode.
    ''' </summary>
    Public Sub CarregaDadosPedido()
        Try

            If grdViewPedidos.RowCount <= 0 Then Exit Sub

            Dim rowP As DataRow = grdViewPedidos.GetFocusedDataRow

            If IsNothing(rowP) Then Exit Sub

            NovoLancamento()

            lblNumeroPedido.Text = rowP.Item(IIf(optSetor.SelectedIndex = 0, "numero_pedido", "id")).ToString

            If optSetor.SelectedIndex = 0 Then
                ' In orders mode the total is recomputed from the order's items rather than read
                ' from the grid's servico cell.
                lblTotalPedido.Text = utilitarios.FormataMoedaBrasil(ObtemValorTotalComissao(CLng(lblNumeroPedido.Text)), True, 2)
            Else
                ' Only reached in repique mode, where the IIf resolves to the valor column.
                lblTotalPedido.Text = utilitarios.FormataMoedaBrasil(CDec(rowP.Item(IIf(optSetor.SelectedIndex = 0, "servico", "valor")).ToString), True, 2)
            End If


            ' With the table just emptied and txtValor cleared, this sets launched to 0,00 and
            ' pending to the full total; for example, a total of 150,00 leaves 150,00 pending.
            ValidaLancamento()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused entry after confirmation, then rebinds and recomputes the totals through
    ''' ValidaLancamento.
    ''' </summary>
    Public Sub ExcluiLancamento()
        Try

            If grdViewAtendente.RowCount <= 0 Then Exit Sub

            Dim rowS As DataRow = grdViewAtendente.GetFocusedDataRow

            If IsNothing(rowS) Then Exit Sub

            If MessageBox.Show("Você deseja realmente excluir este lançamento?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' Matches by contador instead of grid position, since the grid's row order can differ
            ' from the table's; contador is unique, so the loop stops at the first match.
            For I As Integer = 0 To dtLancados.Rows.Count - 1
                If rowS.Item("contador").ToString = CInt(dtLancados.Rows(I).Item("contador")) Then
                    dtLancados.Rows(I).Delete()
                    Exit For
                End If
            Next

            ' The table is rebound before ValidaLancamento, because the totals are summed from the
            ' grid's rows.
            CarregaLancamento()
            ValidaLancamento()

            txtCodigo.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves only when there is at least one entry and the pending label reads exactly zero, that
    ''' is, when the entries add up to the whole total. It then asks for confirmation, sends one
    ''' request per row and reloads the form.
    ''' </summary>
    Public Sub Gravar()
        Try
            If grdViewAtendente.RowCount <= 0 Then
                MessageBox.Show("Valor pendente de lançamento!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The pending label is text written by FormataMoedaBrasil; if it does not parse as a
            ' number, the save is refused just as it is for a non-zero amount.
            If Not IsNumeric(lblTotalPendente.Text) Then
                MessageBox.Show("Valor pendente de lançamento!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                If CDec(lblTotalPendente.Text) <> 0 Then
                    MessageBox.Show("Valor pendente de lançamento!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            If MessageBox.Show("Você confirma este lançamento?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim dados As New List(Of GwEnum.Requisicoes.DivisaoComissao)
            For I As Integer = 0 To dtLancados.Rows.Count - 1
                ' Each request carries the row's attendant, order and value, the current mode as
                ' isPedidos, and the origin attendant from codigoAtendente.
                dados.Add(New GwEnum.Requisicoes.DivisaoComissao With {.codigo_atendente = CLng(dtLancados.Rows(I).Item("codigo_atendente")),
                                                                       .nome_atendente = CStr(dtLancados.Rows(I).Item("nome_atendente")),
                                                                       .numero_pedido = CLng(dtLancados.Rows(I).Item("numero_pedido")),
                                                                       .valor = CDec(dtLancados.Rows(I).Item("valor")),
                                                                       .isPedidos = CBool(IIf(optSetor.SelectedIndex = 0, True, False)),
                                                                       .codigo_atendente_origem = codigoAtendente})
            Next

            vendasFuncoes.GravaDivisaoComissao(dados)
            ' Reloads both lists and clears the entries, so the form returns to orders mode with a
            ' fresh split.
            NovoFormLoad()

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

            txtCodigo.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to a mode change: orders mode does the full reload, repique mode only rebuilds the
    ''' upper grid, and both then load the focused row.
    ''' </summary>
    Public Sub SelecionaValores()
        Try

            If optSetor.SelectedIndex = 0 Then
                NovoFormLoad()
            Else
                CarregaRepiques()
            End If

            CarregaDadosPedido()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the columns without mesa and limite and binds the unfiltered repique list of the
    ''' attendant; it does nothing in orders mode.
    ''' </summary>
    Public Sub CarregaRepiques()
        Try

            If optSetor.SelectedIndex <> 1 Then Exit Sub

            CriaGrid(False)

            grdControlPedidos.DataSource = vendas.RepiqueCarregaListagem(GwEnum.Enuns.FiltroRepique.SemFiltro, codigoAtendente)
            grdViewPedidos.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    Public Sub ConsultaAtendente()
        Try

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the servico column over the order's item rows, using the same item query CarregaPedidos
    ''' uses for limite. For example, items with 5,00 and 7,50 give a total of 12,50.
    ''' </summary>
    Function ObtemValorTotalComissao(numeroPedido As Long) As Decimal

        Dim Resultado As New Decimal
        Try

            Resultado = 0

            vendas.Relatorios.VendasProdutos.NumeroPedido = numeroPedido

            Dim dtItensPedidos As DataTable = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.itensPedido,
                                                                   TorvaBex.opcaoAgrupamentoProdutosVendidos.agrupaPorProduto,
                                                                   False, False, False, True, "", codigoAtendente, "")
            For I As Integer = 0 To dtItensPedidos.Rows.Count - 1
                Resultado += CDec(dtItensPedidos.Rows(I).Item("servico"))
            Next

            Return Resultado

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the launched and pending totals for the focused row, counting txtValor as
    ''' pending. It returns False with no focused row or when a check fails; each failure is thrown
    ''' with a message, caught below and handed to GravaErroGeral.
    ''' </summary>
    Function ValidaLancamento() As Boolean
        Try

            Dim RowS As DataRow
            Dim totalPedidoComissao As New Decimal
            Dim totalLancados As New Decimal
            Dim totalPeidente As New Decimal
            ' A non-numeric or empty txtValor counts as 0, so calls made after deletes or row
            ' changes total only the recorded entries.
            Dim valorAtual As Decimal = CDec(IIf(IsNumeric(txtValor.Text), txtValor.Text, 0))

            If grdViewPedidos.RowCount <= 0 Then
                Return False
            Else
                RowS = grdViewPedidos.GetFocusedDataRow
                If IsNothing(RowS) Then Return False
            End If

            If optSetor.SelectedIndex = 0 Then
                ' In orders mode the total is parsed back from the label set by
                ' CarregaDadosPedido, so that method must have run for the current order first.
                totalPedidoComissao = CDec(lblTotalPedido.Text)
            Else
                totalPedidoComissao = CDec(RowS.Item(IIf(optSetor.SelectedIndex = 0, "servico", "valor")).ToString)
            End If

            ' The duplicate, limit and sum steps run once per recorded entry, so none of them
            ' applies while the grid is empty.
            For I As Long = 0 To grdViewAtendente.RowCount - 1
                If IsNumeric(txtCodigo.Text) Then
                    If CInt(txtCodigo.Text) = CInt(grdViewAtendente.GetRowCellValue(I, "codigo_atendente").ToString) Then
                        Throw New Exception("Código do atendente já foi lançado!")
                    End If
                End If

                ' The limit applies only in orders mode, since only order rows carry limite.
                ' Adding one more entry is refused once the table already holds limite rows; for
                ' example, with limite 2 and 2 rows, 3 > 2 is rejected.
                If Not IsNothing(dtLancados) And optSetor.SelectedIndex = 0 Then
                    If dtLancados.Rows.Count + 1 > CInt(RowS.Item("limite").ToString) Then
                        Throw New Exception("Limite de lançamento alcançado!")
                    End If
                End If

                totalLancados += CDec(grdViewAtendente.GetRowCellValue(I, "valor").ToString)
            Next

            ' Pending is the total minus the recorded entries and the value being typed; for
            ' example, 100,00 - (40,00 + 25,00) = 35,00.
            totalPeidente = totalPedidoComissao - (totalLancados + valorAtual)

            If totalPeidente < 0 Then
                Throw New Exception("Valor Superior ao Permitido!")
            End If

            ' The labels change only when every check passes; on a thrown failure they keep their
            ' previous values.
            lblNumeroPedido.Text = RowS.Item(IIf(optSetor.SelectedIndex = 0, "numero_pedido", "id")).ToString
            lblTotalLancado.Text = utilitarios.FormataMoedaBrasil(totalLancados + valorAtual, True, 2)
            lblTotalPendente.Text = utilitarios.FormataMoedaBrasil(totalPeidente, True, 2)

            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resolves txtCodigo to an operator of the licensed store. It clears the name and returns
    ''' False when the code is not numeric, is not found, or when the operator's TipoContrato is not
    ''' "CLT"; otherwise it shows the full name.
    ''' </summary>
    Function ConsulaAtendente() As Boolean
        Try
            If Not IsNumeric(txtCodigo.Text) Then
                lblNomeAtendente.Text = ""
                Return False
            End If

            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Operadores.CodigoOperador = txtCodigo.Text
            If Not cadastro.Operadores.CarregaDadosOperador(GwCadastro.OpcaoConsultaOPeradorEnum.codigo) Then
                lblNomeAtendente.Text = ""
                Return False
            End If

            If cadastro.Operadores.TipoContrato <> "CLT" Then
                lblNomeAtendente.Text = ""
                Return False
            End If

            lblNomeAtendente.Text = cadastro.Operadores.NomeCompleto

            Return True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloCadastro, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets the title and button captions, then reloads the data each time the form is shown, which
    ''' also covers re-showing after Fechar hides it.
    ''' </summary>
    Private Sub frm_divisao_comissao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtTitulo.lblTituloBrancoSuperior.Text = "  Divisão de Comissão"

        btnNovo.btn.ImageOptions.Image = My.Resources.novoPadrao32x32
        btnNovo.btn.Text = "Novo" & vbCrLf & "(F3)"

        btnGravar.btn.ImageOptions.Image = My.Resources.finalizaPadrao32x32
        btnGravar.btn.Text = "Gravar" & vbCrLf & "(F5)"

        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' F3 starts a new split, F5 saves and Esc hides the form; keys are ignored while the form is
    ''' disabled.
    ''' </summary>
    Private Sub frm_divisao_comissao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub

        If (e.KeyCode = Keys.F3) Then
            NovoLancamento()
        End If

        If (e.KeyCode = Keys.F5) Then
            Gravar()
        End If

        If (e.KeyCode = Keys.Escape) Then
            Fechar()
        End If

    End Sub

    Private Sub txtFechar_Click(sender As Object, e As EventArgs) Handles txtFechar.Click
        Fechar()
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' Filters each typed character through SomenteNumeros, so the code field takes only
        ' digits.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigo.EditValueChanged
        ' Looks up the attendant on every edit, so the name label follows the code as it is typed.
        ConsulaAtendente()
    End Sub

    Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves on to the value, where a second Enter records the entry.
            txtValor.Focus()
        End If

        If e.KeyCode = Keys.F2 Then
            ConsultaAtendente()
        End If
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' Each keystroke is filtered by ValidaValorMonetarioDigitacao against the current text.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, Me.txtValor.Text)
    End Sub

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the value field is the way an entry gets recorded.
            GravaLancamento()
        End If
    End Sub

    Private Sub grdViewPedidos_Click(sender As Object, e As EventArgs) Handles grdViewPedidos.Click
        ' Clicking the list reloads the labels for the clicked order, which also discards entries
        ' made so far.
        CarregaDadosPedido()
    End Sub

    Private Sub grdViewAtendente_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewAtendente.KeyDown
        ' Delete in the attendant grid removes the focused entry, after confirmation.
        If e.KeyCode = Keys.Delete Then
            ExcluiLancamento()
        End If
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoLancamento()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub grdViewPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewPedidos.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCodigo.Focus()
        End If

    End Sub

    Private Sub grdViewPedidos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewPedidos.KeyUp
        ' Handled on KeyUp so the grid has already moved focus to the new row before it is loaded.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDadosPedido()
        End If
    End Sub

    Private Sub optSetor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optSetor.SelectedIndexChanged
        ' Switching between orders and repiques reloads the upper grid and the labels.
        SelecionaValores()
    End Sub
End Class
