' Shows the items of the current sale in a grid whose columns are built in code. A toggle switches
' the grid between the itemized list and a grouped summary. The form can also close the account,
' take a payment, open a calculator, or print a checking slip. It shares state with the rest of
' the program through vendasFuncoes (module, opening data, printer) and the global forms
' form_mesa_cartao_balcao_teclado, form_mesa_cartao_balcao_touch and form_calculadora. Closing
' only hides the window, and each Shown event resets the toggle and reloads the grid, so one
' instance is reused.
Imports CytaRio

Public Class frm_resumo_venda
    Inherits GwVendas.frm_efeito
    ''' <summary>
    ''' Backing field for Operacao. In this form it is assigned only by btnFechar_Click, which sets
    ''' FECHAMENTO_CAIXA_VALOR just before hiding.
    ''' </summary>
    Private _operacao As SetorTecladoDigitado
    Property Operacao() As SetorTecladoDigitado
        Get
            Return Me._operacao
        End Get
        Set(ByVal value As SetorTecladoDigitado)
            Me._operacao = value
        End Set
    End Property

    ''' <summary>
    ''' InitializeComponent has to run first because CriaGrd needs grdControlDetalhes and
    ''' grdViewDetalhes to exist. At this point the columns follow whatever state tgAgrupar has at
    ''' design time, and they are rebuilt on every load anyway.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        CriaGrd()
        configuracao.MelhoraPerfomance(Me)
    End Sub
    ''' <summary>
    ''' Runs from the Load event, so it runs once per form instance, not each time the hidden form
    ''' is shown again. The state it sets therefore lasts until the form is recreated.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            Me.gwTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Detalhes da Venda"

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)

            grdControlDetalhes.Select()

            ' Which actions are allowed depends on the sale module. MESA allows closing and
            ' receiving, CARTAO allows only closing, and APP allows only receiving. Any other
            ' module leaves both controls as the designer set them.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.MESA
                    btnFecharConta.Enabled = True
                    lciBtnReceber.Enabled = True
                Case CytaRio.ModuloSistema.CARTAO
                    btnFecharConta.Enabled = True
                    lciBtnReceber.Enabled = False
                Case CytaRio.ModuloSistema.APP
                    btnFecharConta.Enabled = False
                    lciBtnReceber.Enabled = True
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing while the form is disabled. Clearing DataSource before hiding drops the
    ''' binding, so a later Shown starts with an empty grid until CarregaListagemProdutosVendidos
    ''' binds the data again.
    ''' </summary>
    Sub Fechar()
        Try
            If Me.Enabled Then
                grdControlDetalhes.DataSource = Nothing
                Me.Hide()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the whole column set, in display order, on grdViewDetalhes. Column visibility is
    ''' worked out here through OcultaColunasGrid, which reads tgAgrupar.IsOn. So this must be
    ''' called again after the toggle changes for the visible columns to match list or grouped mode.
    ''' </summary>
    Sub CriaGrd(Optional ByVal colunaVisivel As Object = True)
        Try

            ' Only this first column sets limparGrid and the grouping-panel options. The calls
            ' after it pass only the settings for their own column.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .limparGrid = True, .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False, .exibirCampoAgrupamento = False, .nomeCampoTabela = "codigo_produto", .captionDaColuna = "Código", .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .ColumnPanelRowHeight = 35, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alturaLinhas = 35, .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .permitirOrdenacaoDaColuna = False, .larguraFixa = False, .tamanhoMinimo = 50, .tamanhoMaximo = 100})
            ' quantidade_texto is the quantity as text. It is shown only in the itemized list, and
            ' printing uses it when the toggle is off.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "quantidade_texto", .captionDaColuna = " ", .permitirOrdenacaoDaColuna = False, .tamanhoMinimo = 20, .tamanhoMaximo = 50, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .tipoColuna = DevExpress.Utils.FormatType.None, .colunaVisivel = OcultaColunasGrid("quantidade_texto")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "descricao_produto", .captionDaColuna = "Descricao", .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}})
            ' The numeric quantity column is visible in both modes, since OcultaColunasGrid also
            ' returns True for it in either state.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "quantidade", .captionDaColuna = " ", .permitirOrdenacaoDaColuna = False, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .tamanhoMinimo = 20, .tamanhoMaximo = 50, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .colunaVisivel = True})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "valor_unitario", .captionDaColuna = "Preço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "subtotal", .captionDaColuna = "SubTotal", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "acrescimo", .captionDaColuna = "Acrescimo", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "desconto", .captionDaColuna = "Desconto", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "total", .captionDaColuna = "Total", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "servico", .captionDaColuna = "Serviço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})
            ' The automatic surcharge and discount columns are always created but hidden, so their
            ' values stay in the bound row and nothing shows on screen.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "acrescimo_automatico", .captionDaColuna = "Acrescimo Automático", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False, .colunaVisivel = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "desconto_automatico", .captionDaColuna = "Desconto Automático", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False, .colunaVisivel = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "total_com_servico", .captionDaColuna = "Total c/ Serviço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "grupo", .captionDaColuna = "Grupo", .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .permitirOrdenacaoDaColuna = False, .colunaVisivel = OcultaColunasGrid("grupo")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "subgrupo", .captionDaColuna = "Subgrupo", .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .permitirOrdenacaoDaColuna = False, .colunaVisivel = OcultaColunasGrid("subgrupo")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "impressao", .captionDaColuna = "Impressão", .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .colunaVisivel = OcultaColunasGrid("impressao")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "codigo_atendente", .captionDaColuna = "Código Atendente", .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .colunaVisivel = OcultaColunasGrid("codigo_atendente")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "nome_atendente", .captionDaColuna = "Atendente", .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .colunaVisivel = OcultaColunasGrid("nome_atendente")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "datahora_pedido", .captionDaColuna = "Data", .tipoColuna = DevExpress.Utils.FormatType.Custom, .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .colunaVisivel = OcultaColunasGrid("datahora_pedido")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "mesa", .captionDaColuna = "Mesa / Cartão", .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .colunaVisivel = OcultaColunasGrid("mesa")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "posicao", .captionDaColuna = "Posição", .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .colunaVisivel = OcultaColunasGrid("posicao")})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "numero_caixa", .captionDaColuna = "Nº Caixa", .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .colunaVisivel = OcultaColunasGrid("numero_caixa")})
            ' Kept hidden. ImprirmirConferencia reads this field for each row to choose the print
            ' line format.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlDetalhes, .grdView = grdViewDetalhes, .nomeCampoTabela = "tipo_produto", .captionDaColuna = "Tipo", .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .configuracaoFonteLinha = New cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False, .colunaVisivel = False})

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Agrupado picks the source: the grouped summary from vendasFuncoes when True, otherwise the
    ''' itemized table DtVendaRealizada.
    ''' </summary>
    Sub CarregaListagemProdutosVendidos(Optional Agrupado As Boolean = False)
        Try
            ' The grid is unbound before CriaGrd rebuilds the columns, so the new column set is
            ' applied before any data is attached.
            grdControlDetalhes.DataSource = Nothing
            ' The toggle is disabled while reloading so that another toggle cannot start a second
            ' reload partway through. Both the normal path and the Catch turn it back on.
            tgAgrupar.Enabled = False
            CriaGrd()

            If Agrupado Then
                grdControlDetalhes.DataSource = vendasFuncoes.CarregaVendaRealizadaAgrupadaResumo
            Else
                grdControlDetalhes.DataSource = vendasFuncoes.DtVendaRealizada
            End If

            tgAgrupar.Enabled = True
            ' Widths are fitted after binding because they are measured from the loaded contents.
            grdViewDetalhes.BestFitColumns()
        Catch ex As Exception
            tgAgrupar.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides this form and then hands the close-account flow to the touch or keyboard sales form,
    ''' as Abertura.ETelaTouch says. It reads no grid data of its own.
    ''' </summary>
    Sub FecharConta()
        Try
            ' Creates the keyboard form on first use. The touch branch calls
            ' form_mesa_cartao_balcao_touch directly and relies on it already existing.
            If IsNothing(form_mesa_cartao_balcao_teclado) Then
                form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            End If

            ' The summary is hidden before the other form takes focus, so the two windows are not
            ' left open together.
            Fechar()

            If vendasFuncoes.Abertura.ETelaTouch Then
                funcoesLocais.FocaFormulario(form_mesa_cartao_balcao_touch)
                form_mesa_cartao_balcao_touch.AbreFechamentoConta()
            Else
                funcoesLocais.FocaFormulario(form_mesa_cartao_balcao_teclado)
                form_mesa_cartao_balcao_teclado.FechamntoConta()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Has the same hand-off pattern as FecharConta, but starts the payment flow on the chosen
    ''' sales form.
    ''' </summary>
    Sub Receber()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then
                form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            End If

            ' F9 reaches this method even when the receive control is disabled, because the key
            ' does not go through the button. This check applies the module rule from NovoFormLoad
            ' to the keyboard shortcut too.
            If Not lciBtnReceber.Enabled Then Exit Sub

            Fechar()

            If vendasFuncoes.Abertura.ETelaTouch Then
                funcoesLocais.FocaFormulario(form_mesa_cartao_balcao_touch)
                form_mesa_cartao_balcao_touch.RealizaRecebimento()
            Else
                funcoesLocais.FocaFormulario(form_mesa_cartao_balcao_teclado)
                form_mesa_cartao_balcao_teclado.RealizaRecebimento()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' The calculator is created once, given this sale's vendasFuncoes, and reused. ShowDialog
    ''' makes it modal, so the summary waits until it closes.
    ''' </summary>
    Sub Calculadora()
        Try
            If IsNothing(form_calculadora) Then
                form_calculadora = New TorvaBex.frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            End If

            form_calculadora.ShowDialog()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one marked-up text from the rows now in the grid and sends it to the non-fiscal
    ''' printer. Tags such as &lt;e&gt;, &lt;n&gt;, &lt;/linha_simples&gt; and &lt;/linha_dupla&gt;
    ''' are passed in the text for vendasFuncoes.Impressao to interpret.
    ''' </summary>
    Sub ImprirmirConferencia()
        Try
            Dim campoTabelaImpresao, txtImpresao, tituloRelatorio As String

            ' The printed quantity follows the grid mode. The off state uses quantidade_texto and
            ' the off label, and grouped mode switches to the numeric quantidade and the on label.
            campoTabelaImpresao = "quantidade_texto"
            txtImpresao = tgAgrupar.Properties.OffText

            If tgAgrupar.IsOn Then
                campoTabelaImpresao = "quantidade"
                txtImpresao = tgAgrupar.Properties.OnText
            End If

            tituloRelatorio = GeraCabecalhoRelatorio("Conferência", txtImpresao)

            ' A missing or non-positive base width defaults to 48 columns. The closing printer
            ' width is always set to 48, whatever it was before.
            If impressor.QtdColunasBase <= 0 Then impressor.QtdColunasBase = 48
            impressor.Fechamento.QtdColunasImpressora = 48

            Dim tipoProduto As String

            tipoProduto = ""

            funcoesLocais.BarraStatus(Me, 1, 2, "Imprimindo aguarde...")

            tituloRelatorio &= vbNewLine

            ' Goes through the rows as the view currently exposes them, so the slip matches the
            ' mode and contents on screen. If the grid is empty, the slip has only the header, the
            ' closing rule and the version line.
            For i As Integer = 0 To grdViewDetalhes.RowCount - 1
                tipoProduto = grdViewDetalhes.GetRowCellValue(i, "tipo_produto").ToString()
                ' Each printed row gets a quantity, a description, and a single-rule separator.
                ' Rows whose tipo_produto is not INTEIRO, PIZZA or HAMBURGUER are left off the
                ' slip.
                Select Case tipoProduto
                    Case "INTEIRO"
                        tituloRelatorio &= vendasFuncoes.Impressao.RetornaValorColunaFormatado(campoTabelaImpresao, 0, 0, grdViewDetalhes, i, False, False, False) & " " & vendasFuncoes.Impressao.RetornaValorColunaFormatado("descricao_produto", 37, 36, grdViewDetalhes, i, False, False, False) & vbNewLine & "</linha_simples>" & vbNewLine

                    ' Pizza and burger rows pass 0 and 0 for the description, while INTEIRO rows
                    ' pass 37 and 36. These arguments are the only difference between the two row
                    ' formats.
                    Case "PIZZA", "HAMBURGUER"
                        tituloRelatorio &= vendasFuncoes.Impressao.RetornaValorColunaFormatado(campoTabelaImpresao, 0, 0, grdViewDetalhes, i, False, False, False) & " " & vendasFuncoes.Impressao.RetornaValorColunaFormatado("descricao_produto", 0, 0, grdViewDetalhes, i, False, False, False) & vbNewLine & "</linha_simples>" & vbNewLine
                End Select

            Next

            ' Closes the item list with one more single rule, then adds the full system version in
            ' the <n> tag.
            tituloRelatorio &= "</linha_simples>" & vbNewLine

            tituloRelatorio &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            ' Conteudo is replaced, not appended to, so one print job holds exactly one block:
            ' this slip.
            vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(tituloRelatorio))

            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, TorvaBex.VesaoSistemaEnum.NOVO, "", 0)

            funcoesLocais.BarraFechar()

        Catch ex As Exception
            ' The status bar opened before printing is closed on both the success and error paths,
            ' so a failed print does not leave "Imprimindo aguarde..." on screen.
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the slip header: the title, the table or card label with its number, the print time,
    ''' the operator, the list-mode label, and a double rule. If an error occurs, no value is
    ''' assigned, so the function returns Nothing. The caller's &amp; concatenation treats that as
    ''' empty text, so the slip prints without a header.
    ''' </summary>
    Function GeraCabecalhoRelatorio(titulo As String, tipoRelatorio As String) As String
        Try
            Dim textoCabecalho As String = ""

            ' The server time is refreshed before it is read, so the printed time comes from the
            ' server rather than the local clock.
            utilitarios.ObterDataHoraServidor(False)
            Dim dataHoraFechamento As Date = utilitarios.DataHoraServidor

            textoCabecalho = "<e>" & titulo & "</e>" & vbNewLine

            ' Only CARTAO gets the "Cartao: " label. Every other module, APP included, prints
            ' "Mesa: ". For example, CARTAO with MesaCartao 12 gives "Cartao: <e>12</e>".
            textoCabecalho += IIf(vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.CARTAO, "Cartao: ", "Mesa: ") & "<e>" & vendasFuncoes.LancamentoDados.MesaCartao & "</e>" & vbNewLine

            textoCabecalho += "Data Impressão: " & utilitarios.DataHoraServidor & vbNewLine

            textoCabecalho += "Operador: " & vendasFuncoes.Abertura.NomeCompletoGerente & vbNewLine

            textoCabecalho += "<n>" & tipoRelatorio & "</n>" & vbNewLine

            textoCabecalho += "</linha_dupla>" & vbNewLine

            Return textoCabecalho

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
    ''' <summary>
    ''' Returns the caption of the toggle's current state. This is the same choice
    ''' ImprirmirConferencia makes for its header label, and on an error it returns an empty string.
    ''' </summary>
    Function ObterTipoDeLista() As String
        Try
            If tgAgrupar.IsOn Then
                Return tgAgrupar.Properties.OnText
            Else
                Return tgAgrupar.Properties.OffText
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Despite its name, the result is a visibility flag: True shows the column and False hides it.
    ''' It depends on the toggle and, for some fields, on the sale module.
    ''' </summary>
    Function OcultaColunasGrid(campoTabela As String) As Boolean
        Try
            ' ocultar is True in grouped mode, the state in which per-line detail columns are
            ' hidden.
            Dim ocultar As Boolean = tgAgrupar.IsOn
            Select Case campoTabela
                ' These per-line details are shown only in the itemized list. With the toggle on,
                ' "grupo" returns False and is hidden; with it off, it returns True.
                Case "quantidade_texto", "grupo", "subgrupo", "codigo_atendente", "datahora_pedido", "numero_caixa", "nome_atendente"
                    If ocultar Then Return False Else Return True

                ' Both branches return True, so the numeric quantity is visible in either mode.
                Case "quantidade"
                    If ocultar Then Return True Else Return True

                ' For APP sales, position, print status and table are always hidden. For other
                ' modules, they follow the toggle. For example, MESA with the toggle off shows
                ' "mesa", and MESA with it on hides it.
                Case "posicao", "impressao", "mesa"
                    If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.APP Then
                        Return False
                    Else
                        If ocultar Then Return False Else Return True
                    End If

                ' Fields not listed here, such as prices and totals, are always visible. Their own
                ' column settings can still hide them.
                Case Else
                    Return True
            End Select
        Catch ex As Exception
            ' After a logged error no Return runs, so the function ends with the Boolean default
            ' of False and that column is hidden.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Function


    Private Sub frm_resumo_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_resumo_venda_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Fechar()
        ' A close by the user is cancelled, so the window is only hidden and the same instance is
        ' reused. While the form is disabled, Fechar does nothing and the window stays open.
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Shortcuts are ignored while the form is disabled, the same condition under which Fechar does
    ''' nothing.
    ''' </summary>
    Private Sub frm_resumo_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Me.Enabled = False Then Exit Sub

        ' The calculator opens only when Control is the only modifier held; with Ctrl+Shift+A,
        ' e.Modifiers is not equal to Keys.Control. F7 closes the account, F9 receives, and F5
        ' prints the checking slip.
        If e.KeyCode = Keys.A AndAlso e.Modifiers = Keys.Control Then
            Calculadora()
        End If
        If e.KeyCode = Keys.F7 Then
            FecharConta()
        End If
        If e.KeyCode = Keys.F9 Then
            Receber()
        End If
        If e.KeyCode = Keys.F5 Then
            ImprirmirConferencia()
        End If


        ' Escape takes the same hide path as the close button, except that it does not set
        ' Operacao.
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    ''' <summary>
    ''' Each showing of the reused instance starts in the itemized list. The toggle is reset before
    ''' loading so that CriaGrd, called inside the load, builds the ungrouped column set.
    ''' </summary>
    Private Sub frm_resumo_venda_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Me.Visible Then
            tgAgrupar.IsOn = False
            ' Opacity is set to zero right before FadeAndWait, so the form fades in from fully
            ' transparent on every showing.
            Me.Opacity = 0
            FadeAndWait()

            grdControlDetalhes.Focus()

            CarregaListagemProdutosVendidos(False)

        End If
    End Sub
    ''' <summary>
    ''' Records FECHAMENTO_CAIXA_VALOR in Operacao before hiding. Escape and the title-bar close
    ''' hide the form without changing it.
    ''' </summary>
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Operacao = SetorTecladoDigitado.FECHAMENTO_CAIXA_VALOR
        Fechar()
    End Sub
    ''' <summary>
    ''' Changes only the displayed text. Cell values, sorting and the printed slip still use the raw
    ''' data.
    ''' </summary>
    Private Sub grdViewDetalhes_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewDetalhes.CustomDrawCell
        ' Every cell is first changed to proper case, so "COCA COLA" is drawn as "Coca Cola".
        ' Numeric text is unaffected.
        e.DisplayText = StrConv(e.DisplayText, vbProperCase)
        ' The print status column replaces the proper-cased text: a value of "0" is drawn as "NÃO"
        ' and any other value as "OK".
        If e.Column.FieldName = "impressao" Then
            If e.CellValue = "0" Then
                e.DisplayText = "NÃO"
            Else
                e.DisplayText = "OK"
            End If
        End If


    End Sub
    Private Sub btnFecharConta_Click(sender As Object, e As EventArgs) Handles btnFecharConta.Click
        FecharConta()
    End Sub
    Private Sub GwBotoesRodape1_Click(sender As Object, e As EventArgs) Handles GwBotoesRodape1.Click
        Receber()
    End Sub
    Private Sub btnCalculadora_Click(sender As Object, e As EventArgs) Handles btnCalculadora.Click
        Calculadora()
    End Sub
    Private Sub btnImprimirResumo_Click(sender As Object, e As EventArgs) Handles btnImprimirResumo.Click
        ImprirmirConferencia()
    End Sub
    ''' <summary>
    ''' Reloads the grid in the new mode. CriaGrd inside the load reads the new IsOn, so the visible
    ''' columns and the data source change together.
    ''' </summary>
    Private Sub tgAgrupar_Toggled(sender As Object, e As EventArgs) Handles tgAgrupar.Toggled
        CarregaListagemProdutosVendidos(tgAgrupar.IsOn)
    End Sub
End Class
