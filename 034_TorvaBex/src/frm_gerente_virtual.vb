' Lets the user look up a store's orders by date period, order number or control number, list the
' matches in one grid and show the detail rows of the focused match in a second grid, which can be
' printed. The constructor loads license data for the store and builds both grids' columns, and
' the Shown event fills the filter combo and sets which filter fields are visible. Pesquisa
' validates the filter, maps the chosen filter text to a sector value and fills the list grid;
' DetalhaPedido then fills the detail grid from the focused row, and runs again when that row
' changes. The filter texts "Período", "N° Pedido" and "N° Ctrl" are repeated as literals in
' several methods, so they must match exactly everywhere. Most errors are passed to
' GravaErroGeral.
Imports CytaRio

Public Class frm_gerente_virtual

    ''' <summary>
    ''' Store id given to the constructor and passed to every data query and to the print call.
    ''' </summary>
    Private _idLoja As Long
    ''' <summary>
    ''' All three are created in the constructor; licenca is read again in Imprimir for the trade
    ''' name printed in the header.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes, licenca As GwLicenca.Gw.Licenca, vendas As TorvaBex.Vendas

    ''' <summary>
    ''' InitializeComponent has to run before CriaGrid, because CriaGrid uses the designer's grid
    ''' controls. CInt(idLoja) throws OverflowException for a Long outside the Int32 range.
    ''' </summary>
    Public Sub New(idLoja As Long)
        InitializeComponent()
        _idLoja = idLoja

        utilitarios = New CytaRio.Funcoes
        licenca = New GwLicenca.Gw.Licenca
        vendas = New TorvaBex.Vendas

        ' License data is loaded first, then the store id is applied to it.
        licenca.ObterDadosLicenca()
        licenca.AlteraDadosEmpresa(CInt(idLoja))

        CriaGrid()
    End Sub

    ''' <summary>
    ''' Builds the columns of both grids through CriaColunaGridAtivo. In each grid, only the first
    ''' call passes limparGrid = True and later calls pass False, so a new column belongs after that
    ''' first call.
    ''' </summary>
    Sub CriaGrid()
        Try
            ' List grid columns. The table returned by GerenteVirtualGetDados(True, ...) must
            ' carry the fields modulo, numero_pedido, numero_controle and mesa, and DetalhaPedido
            ' reads numero_pedido from the focused row.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = True, .grdControl = grdControlNumeros, .grdView = grdViewNumeros, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "modulo", .captionDaColuna = "Módulo", .tipoColuna = DevExpress.Utils.FormatType.None, .larguraFixa = True})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlNumeros, .grdView = grdViewNumeros, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "numero_pedido", .captionDaColuna = "N° Pedido", .tipoColuna = DevExpress.Utils.FormatType.Numeric})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlNumeros, .grdView = grdViewNumeros, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "numero_controle", .captionDaColuna = "N° Ctrl", .tipoColuna = DevExpress.Utils.FormatType.Numeric})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlNumeros, .grdView = grdViewNumeros, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "mesa", .captionDaColuna = "Mesa/Comanda", .tipoColuna = DevExpress.Utils.FormatType.Numeric})

            ' Detail grid. The modulo footer uses SummaryItemType.Count with "{0:n2}", so three
            ' rows show as 3.00 in a culture that uses a period as the decimal separator.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = True, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "modulo", .captionDaColuna = "Módulo", .tipoColuna = DevExpress.Utils.FormatType.None, .larguraFixa = False, .permitirOrdenacaoDaColuna = False, .habilitaSomaDaColuna = True, .tipoCalculo = DevExpress.Data.SummaryItemType.Count, .formatacaoDoCampo = "{0:n2}"})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "status", .captionDaColuna = "Operação", .tipoColuna = DevExpress.Utils.FormatType.None, .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "numero_pedido", .captionDaColuna = "N° Pedido", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "numero_controle", .captionDaColuna = "N° Ctrl", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "mesa", .captionDaColuna = "Mesa/Comanda", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .permitirOrdenacaoDaColuna = False})
            ' Money columns use the "{0:c2}" currency format and Far (right) alignment. The same
            ' settings repeat for acrescimo, desconto, total, servico and total_com_servico.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "subtotal", .captionDaColuna = "SubTotal", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .permitirOrdenacaoDaColuna = False, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "acrescimo", .captionDaColuna = "Acrêscimo", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .permitirOrdenacaoDaColuna = False, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "desconto", .captionDaColuna = "Desconto", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .permitirOrdenacaoDaColuna = False, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "total", .captionDaColuna = "Total", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .permitirOrdenacaoDaColuna = False, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "servico", .captionDaColuna = "Serviço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .permitirOrdenacaoDaColuna = False, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "total_com_servico", .captionDaColuna = "Total com Serviço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .permitirOrdenacaoDaColuna = False, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "qtd_pessoas", .captionDaColuna = "Qtd.Pessoas", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "nome_operador", .captionDaColuna = "Operador", .tipoColuna = DevExpress.Utils.FormatType.None, .permitirOrdenacaoDaColuna = False})
            ' datahora is set to FormatType.Custom without a formatacaoDoCampo value.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = False, .grdControl = grdControlGerente, .grdView = grdViewGerente, .exibirCampoAgrupamento = False, .exibirRodape = True, .nomeCampoTabela = "datahora", .captionDaColuna = "Data", .tipoColuna = DevExpress.Utils.FormatType.Custom, .permitirOrdenacaoDaColuna = False})
        Catch ex As Exception
            ' The module is logged as Vendas, and the last argument is True in every handler in
            ' this form.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so the instance keeps its grids and filter values.
    ''' Form.Shown fires only on the first display, so NovoForm does not run again when the form is
    ''' shown later.
    ''' </summary>
    Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' CarregaCombo sets the default filter before OcultaObjFiltro runs, so the visible fields
    ''' match that default.
    ''' </summary>
    Sub NovoForm()
        Try

            CarregaCombo()
            OcultaObjFiltro()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' All three filter items are hidden first, and only the ones for the current filter are shown
    ''' again. Any text that matches no case leaves all of them hidden.
    ''' </summary>
    Sub OcultaObjFiltro()
        Try
            lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Select Case cboOpcaoFiltro.Text
                Case Is = "Período"
                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Case Is = "N° Pedido", Is = "N° Ctrl"
                    lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the items first keeps a repeated call from adding duplicates. The default filter is
    ''' "N° Pedido", and both dates start as the current date and time.
    ''' </summary>
    Private Sub CarregaCombo()
        cboOpcaoFiltro.Properties.Items.Clear()
        cboOpcaoFiltro.Properties.Items.Add("Período")
        cboOpcaoFiltro.Properties.Items.Add("N° Pedido")
        cboOpcaoFiltro.Properties.Items.Add("N° Ctrl")
        cboOpcaoFiltro.Text = "N° Pedido"

        dtInicial.EditValue = Date.Now
        dtFinal.EditValue = Date.Now
    End Sub

    ''' <summary>
    ''' Both grids are emptied, but the filter choice, dates and criterion text are kept. Focus
    ''' moves to the input that belongs to the current filter.
    ''' </summary>
    Sub NovaPesquisa()
        Try
            grdControlNumeros.DataSource = Nothing
            grdControlGerente.DataSource = Nothing

            Select Case cboOpcaoFiltro.Text
                Case Is = "Período"
                    dtInicial.Focus()

                Case Is = "N° Pedido", Is = "N° Ctrl"
                    txtCriterio.Focus()
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validacao runs first and rethrows its exceptions, so they are caught and logged here.
    ''' </summary>
    Sub Pesquisa()
        Try
            Dim setor As GwEnum.Enuns.GerenteVirtualSetor

            If Not Validacao() Then Exit Sub

            ' If the text matches no case, Validacao has already returned True and setor keeps its
            ' default value.
            Select Case cboOpcaoFiltro.Text
                Case Is = "Período"
                    setor = GwEnum.Enuns.GerenteVirtualSetor.Cadastro

                Case Is = "N° Pedido"
                    setor = GwEnum.Enuns.GerenteVirtualSetor.Pedido

                Case Is = "N° Ctrl"
                    setor = GwEnum.Enuns.GerenteVirtualSetor.Controle
            End Select

            ' True selects the list query. Every filter input is passed whatever filter is chosen.
            grdControlNumeros.DataSource = vendas.GerenteVirtualGetDados(True, _idLoja, setor, dtInicial.EditValue, dtFinal.EditValue, txtCriterio.Text)
            grdViewNumeros.BestFitColumns()

            ' Reloads the detail grid right away so it matches the focused row of the new results,
            ' or empties it when there are none.
            DetalhaPedido()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Called from Pesquisa, from a click on the list and from the Up and Down keys. The detail
    ''' grid is cleared first, so an empty list or no focused row leaves it empty instead of showing
    ''' the previous order.
    ''' </summary>
    Sub DetalhaPedido()
        Try
            grdControlGerente.DataSource = Nothing

            If grdViewNumeros.RowCount <= 0 Then Exit Sub

            Dim dtRow As DataRow = grdViewNumeros.GetFocusedDataRow

            If IsNothing(dtRow) Then Exit Sub

            ' The detail query always uses the Pedido sector with the row's numero_pedido, even
            ' when the search was by period or control number. False selects the detail query, and
            ' both date arguments are the current date.
            grdControlGerente.DataSource = vendas.GerenteVirtualGetDados(False, _idLoja, GwEnum.Enuns.GerenteVirtualSetor.Pedido, Date.Now, Date.Now, dtRow("numero_pedido").ToString)
            grdViewGerente.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a focused detail row, because its numero_pedido goes into the printed header.
    ''' </summary>
    Sub Imprimir()
        Try
            If grdViewGerente.RowCount <= 0 Then Exit Sub

            Dim dtRow As DataRow = grdViewGerente.GetFocusedDataRow

            If IsNothing(dtRow) Then Exit Sub

            ' The print fonts keep their names and drop to size 4 before the 80-column print.
            ' These settings stay on the view after printing.
            grdViewGerente.OptionsPrint.UsePrintStyles = True

            grdViewGerente.AppearancePrint.EvenRow.Font = New Font(grdViewGerente.AppearancePrint.EvenRow.Font.Name, 4)
            grdViewGerente.AppearancePrint.Lines.Font = New Font(grdViewGerente.AppearancePrint.Lines.Font.Name, 4)
            grdViewGerente.AppearancePrint.OddRow.Font = New Font(grdViewGerente.AppearancePrint.OddRow.Font.Name, 4)
            grdViewGerente.AppearancePrint.Row.Font = New Font(grdViewGerente.AppearancePrint.Row.Font.Name, 4)
            grdViewGerente.AppearancePrint.Preview.Font = New Font(grdViewGerente.AppearancePrint.Preview.Font.Name, 4)
            ' The trade name comes from licenca.Cliente(0). If that list is empty, the exception
            ' goes to the Catch below.
            utilitarios.ImpressaoDocumento80Col(grdControlGerente, grdViewGerente, "Gerente Virtual", "Nº Pedido: " + dtRow("numero_pedido").ToString, _idLoja, "", licenca.Cliente(0).DadosFiscais.Fantasia, Nothing, True)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each failed check shows a message, focuses the field at fault and returns False. For a
    ''' period, both values must be dates, and only the date parts are compared, so a start of today
    ''' 18:00 with an end of today 08:00 passes. For numbers, the text must be numeric and CInt of
    ''' it greater than zero.
    ''' </summary>
    Private Function Validacao() As Boolean
        Try
            Select Case cboOpcaoFiltro.Text
                Case Is = "Período"
                    If Not IsDate(dtInicial.EditValue) Then
                        MessageBox.Show("Data inicial inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error) : dtInicial.Focus() : Return False
                    End If

                    If Not IsDate(dtFinal.EditValue) Then
                        MessageBox.Show("Data final inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error) : dtFinal.Focus() : Return False
                    End If

                    If CDate(dtInicial.EditValue).Date > CDate(dtFinal.EditValue).Date Then
                        MessageBox.Show("Data inicial superior a data final!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error) : dtInicial.Focus() : Return False
                    End If

                Case Is = "N° Pedido", Is = "N° Ctrl"
                    If Not IsNumeric(txtCriterio.Text) Then
                        MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error) : txtCriterio.Focus() : Return False
                    End If

                    ' CInt rounds, so "0.4" becomes 0 and is rejected, while "12.5" becomes 12 and
                    ' passes. A value beyond the Int32 range throws OverflowException, which is
                    ' rethrown to Pesquisa.
                    If CInt(txtCriterio.Text) <= 0 Then
                        MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error) : txtCriterio.Focus() : Return False
                    End If
            End Select

            Return True
        Catch ex As Exception
            ' The exception is passed up to the calling Pesquisa, which logs it.
            Throw ex
        End Try
    End Function

#Region "Eventos"

    Private Sub frm_gerente_virtual_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoForm()
    End Sub

    ''' <summary>
    ''' Keeps the visible filter fields in step with the selected filter.
    ''' </summary>
    Private Sub cboOpcaoFiltro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoFiltro.SelectedIndexChanged
        OcultaObjFiltro()
    End Sub

    Private Sub btnNova_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNova.ItemClick
        NovaPesquisa()
    End Sub

    Private Sub btnPesquisar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPesquisar.ItemClick
        Pesquisa()
    End Sub

    Private Sub grdViewNumeros_Click(sender As Object, e As EventArgs) Handles grdViewNumeros.Click
        DetalhaPedido()
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has already moved its focus, so DetalhaPedido reads the newly
    ''' focused row.
    ''' </summary>
    Private Sub grdViewNumeros_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewNumeros.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then DetalhaPedido()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' Keys are ignored while the form is disabled. Escape hides the form, F3 starts a new search
    ''' and F5 runs the search.
    ''' </summary>
    Private Sub frm_gerente_virtual_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.Escape Then Fechar()

        If e.KeyCode = Keys.F3 Then NovaPesquisa()

        If e.KeyCode = Keys.F5 Then Pesquisa()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the criterion box runs the search, and the same applies to the final date
    ''' field below.
    ''' </summary>
    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then Pesquisa()
    End Sub

    Private Sub dtFinal_KeyUp(sender As Object, e As KeyEventArgs) Handles dtFinal.KeyUp
        If e.KeyCode = Keys.Enter Then Pesquisa()
    End Sub

#End Region

End Class
