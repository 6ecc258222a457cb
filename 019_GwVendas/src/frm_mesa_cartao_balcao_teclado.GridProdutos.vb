' Builds and configures the product grid of this form, and is called once from the constructor
' through CriaGrid. CriaGrid picks a column layout from
' configuracao.Geral.LayoutListagemProdutoLancamento, then applies checkbox multi-selection, best
' fit and fixed widths to columns that the chosen layout must already have created.
' GridProdutosLayout1 creates those columns by field name and sets the caption and visibility of
' the mesa column from vendasFuncoes.LancamentoDados.Modulo, so the module must be set before the
' form is constructed. CriaGrid also resets the two-column schema of dtMesaLancamento, and the
' class-level fields hold state shared with the other parts of this partial class.
Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts at 0 and is not changed by the code in this part of the class.
    ''' </summary>
    Dim codigoProdutoSelecionado As Double = 0

    Dim dtDadosMapa As New DataTable
    ''' <summary>
    ''' Its schema is rebuilt in CriaGrid as Mesa (Integer) and Modulo (String); columns added
    ''' elsewhere would be lost when that runs.
    ''' </summary>
    Dim dtMesaLancamento As New DataTable

    Dim lancarProdutoAutomatico As Boolean = False
    ''' <summary>
    ''' Decimal, not Double, so quantities keep exact decimal digits.
    ''' </summary>
    Dim qtdAutomaticaLancamento As Decimal = 0

    ''' <summary>
    ''' Starts empty and is not filled by the code in this part of the class.
    ''' </summary>
    Dim ListaMesasAgrupadas As New List(Of Integer)


    Public Sub New()

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()

        ' GridLocalizer.Active is shared by the whole application, so this replaces grid texts for
        ' every DevExpress grid, not only this form's.
        DevExpress.XtraGrid.Localization.GridLocalizer.Active = New CustomGridLocalized()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaGrid()

        licencaCadastro.ObterDadosLicenca()

        configuracao.MelhoraPerfomance(Me)

    End Sub

    ''' <summary>
    ''' Any exception from a step below is logged through GravaErroGeral and not rethrown, so the
    ''' form still opens and the remaining steps are skipped. For example, if a layout has no
    ''' "total" column, Columns("total") returns Nothing, the width assignment throws
    ''' NullReferenceException, and the header alignments after it are never applied.
    ''' </summary>
    Sub CriaGrid()

        Try

            ' The match is exact and case-sensitive: "Layout 1", an empty string or any unknown
            ' value falls to Case Else and gets layout 1.
            Select Case configuracao.Geral.LayoutListagemProdutoLancamento

                Case "LAYOUT 1"

                    Call GridProdutosLayout1()

                Case "LAYOUT 2"

                    Call GridProdutosLayout2()

                Case Else

                    Call GridProdutosLayout1()

            End Select


            ' CheckBoxRowSelect adds a check box to each row so several items can be marked at
            ' once; this is set after the layout so it applies whichever layout was chosen.
            grdViewProdutos.OptionsSelection.MultiSelect = True
            grdViewProdutos.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutos.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False

            ' The header check box that toggles all rows is hidden by default and only shown when
            ' the caixa setting asks for it.
            If configuracao.Caixa.SelecionarTodosItensLancamento = True Then
                grdViewProdutos.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.True
            End If


            ' Best fit runs before the width limits below, so the fixed MinWidth and MaxWidth
            ' values are set after the automatic sizing.
            grdViewProdutos.BestFitColumns()
            grdViewProdutos.OptionsView.ShowIndicator = False


            ' Clearing first keeps this repeatable; adding a column whose name already exists in
            ' the table would throw DuplicateNameException.
            dtMesaLancamento.Columns.Clear()
            dtMesaLancamento.Columns.Add("Mesa", GetType(Integer))
            dtMesaLancamento.Columns.Add("Modulo", GetType(String))


            ' Equal MinWidth and MaxWidth pin the column to 80, and the same pattern fixes the
            ' unit, quantity, price and total columns; descricao_produto gets only a minimum of
            ' 167, so it is the column that can grow.
            grdViewProdutos.Columns("codigo_produto").MinWidth = 80
            grdViewProdutos.Columns("codigo_produto").MaxWidth = 80

            grdViewProdutos.Columns("descricao_produto").MinWidth = 167

            grdViewProdutos.Columns("unidade_venda").MinWidth = 55
            grdViewProdutos.Columns("unidade_venda").MaxWidth = 55

            grdViewProdutos.Columns("quantidade_texto").MinWidth = 80
            grdViewProdutos.Columns("quantidade_texto").MaxWidth = 80

            grdViewProdutos.Columns("valor_unitario").MinWidth = 90
            grdViewProdutos.Columns("valor_unitario").MaxWidth = 90

            grdViewProdutos.Columns("total").MinWidth = 110
            grdViewProdutos.Columns("total").MaxWidth = 110

            ' Far alignment puts these headers on the right side of their columns.
            grdViewProdutos.Columns("valor_unitario").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            grdViewProdutos.Columns("total").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            grdViewProdutos.Columns("codigo_produto").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            grdViewProdutos.Columns("quantidade_texto").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' The grid columns created here by field name are the ones CriaGrid later looks up, so
    ''' renaming a field here requires the same change there.
    ''' </summary>
    Sub GridProdutosLayout1()

        ' Both locals keep their defaults when the module is none of the three cases, so the mesa
        ' column is then created visible with an empty caption.
        Dim descricao_mesa As String = ""
        Dim Visible As Boolean = True

        Select Case vendasFuncoes.LancamentoDados.Modulo

            ' The caption is deliberately crossed over: the Balcão module labels the column
            ' "Mesa", and the Mesa module labels it "Cartão".
            Case ModuloSistema.Balcão
                descricao_mesa = "Mesa"
            Case ModuloSistema.Mesa
                descricao_mesa = "Cartão"
            ' In CartaoBalcao mode the column is still created, with a blank caption, and only
            ' hidden afterwards.
            Case ModuloSistema.CartaoBalcao
                descricao_mesa = ""
                Visible = False


        End Select


        ' This is the only call that passes True as the third argument; it also differs from the
        ' others in several of the later boolean arguments.
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, False, True, False, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "quantidade_texto", "Qtd.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "unidade_venda", " ", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao_produto", "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "valor_unitario", "Preço", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        ' "{0:c2}" formats as currency with two decimals in the current culture; for example 12.5
        ' shows as "R$ 12,50" under pt-BR. Subtotal, desconto, acrescimo and servico use it, while
        ' total, total_com_servico and the other numeric columns pass an empty format string.
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "subtotal", "SubTotal", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "desconto", "Desconto", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "acrescimo", "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)


        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "total", "Total", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "servico", "Serviço", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "total_com_servico", "Total Geral", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "mesa", descricao_mesa, DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        ' This can only run after the call above, because Columns("mesa") returns Nothing until
        ' that column exists.
        If Not Visible Then grdViewProdutos.Columns("mesa").Visible = False

        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "nome_atendente", "Atendente", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "datahora_pedido", "Data", DevExpress.Utils.FormatType.Custom, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "setor_lancamento", "Setor Lançamento", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)


        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "id", "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "principal_id", "principal_id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "tipo_produto", "tipo_produto", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "pedido_finalizado", "Finalizado", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        ' This is the only column that passes True as the last argument; like descricao_produto,
        ' it also passes True as the thirteenth.
        utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "observacao_pedido", "Observação", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, True)

        ' Set after all columns are created, and it gives every row the same fixed height of 50
        ' rather than sizing rows to their content.
        grdViewProdutos.RowHeight = 50

    End Sub

End Class
