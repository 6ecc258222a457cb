' Builds the columns of DevExpress grids one call at a time. CriaColunaGridGeral does the work: a
' call with limparGrid empties the view's columns and group summaries and sets the view-wide
' options, and every call then appends one column with optional footer and group totals.
' CriaColunaGridAtivo unpacks a cls_configuracao_grid into that call and then adjusts the column
' it just appended. CriaColunasSubGrid first registers a detail view with the control and then
' delegates the same way. Because limparGrid clears whatever earlier calls added, it belongs only
' on the first column of a view.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

' Funcoes: the columns of the forms' grids (a column per call, the view set up by the first one).
Partial Public Class Funcoes

    ''' <summary>
    ''' Adds the column codigo (caption desc) to grdView, the view of grdControl. With limparGrid the view's
    ''' columns and summaries are cleared first and the view's options (group panel, footer, lines, headers,
    ''' menus) are set from this call. UseTotal adds a tipoCalculo total in the footer, UseAgrupaFormula the
    ''' same in each group's footer; formatacaoRodape formats them (formatacao by default).
    ''' </summary>
    Public Sub CriaColunaGridGeral(grdView As GridView, grdControl As GridControl, Optional limparGrid As Boolean = False, Optional codigo As String = "", Optional desc As String = "",
                                   Optional FormatoColuna As FormatType = FormatType.None,
                                   Optional habilitarEdicao As Boolean = False,
                                   Optional habilitarProcura As Boolean = True,
                                   Optional formatacao As String = "",
                                   Optional UseTotal As Boolean = False,
                                   Optional colunaVisivel As Boolean = True,
                                   Optional permitirOrdenacao As Boolean = True,
                                   Optional UseAgrupaFormula As Boolean = False,
                                   Optional formatacaoRodape As String = "",
                                   Optional permitirAgrupar As Boolean = True,
                                   Optional larguraColuna As Double = 0,
                                   Optional permitirMoverColuna As Boolean = True,
                                   Optional mostrarPainelAgrupamento As Boolean = False,
                                   Optional criaCampoMemo As Boolean = False,
                                   Optional exibirRodape As Boolean = False,
                                   Optional mostrarLinhasVerticais As Boolean = True,
                                   Optional mostrarLinhasHorizontais As Boolean = True,
                                   Optional permitirMenuNaColuna As Boolean = False,
                                   Optional permitirMenuNoRodape As Boolean = False,
                                   Optional permitirMenuNoCampoAgrupamento As Boolean = False,
                                   Optional destacarLinha As Boolean = False,
                                   Optional habilitarBotaoNaSubGrid As Boolean = True,
                                   Optional habilitaDetalheSubGrid As Boolean = True,
                                   Optional habilarViewSubGrid As Boolean = True,
                                   Optional showColumnHeaders As Boolean = True,
                                   Optional visualizacaoGrupo As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded,
                                   Optional tipoCalculo As SummaryItemType = SummaryItemType.Sum,
                                   Optional destacarCampoLinhaAbaixo As Boolean = False,
                                   Optional permitirFiltro As Boolean = True,
                                   Optional posicaoLinhaAbaixo As Integer = 0,
                                   Optional quebrarTexto As Boolean = False)
        ' The view is required, but grdControl may be Nothing; CriaColunasSubGrid always passes
        ' Nothing here.
        If grdView Is Nothing Then Throw New ArgumentNullException("grdView")
        ' The view becomes the main view only when the control has none yet, so a control that
        ' already has a main view keeps it.
        If grdControl IsNot Nothing AndAlso grdControl.MainView Is Nothing Then grdControl.MainView = grdView
        ' View-wide options are set only by the clearing call and persist for later columns.
        ' ShowFooter and RowAutoHeight are the exceptions, since later columns can still turn them
        ' on.
        If limparGrid Then
            grdView.Columns.Clear()
            grdView.GroupSummary.Clear()
            grdView.OptionsView.ShowGroupPanel = mostrarPainelAgrupamento
            ' The footer is shown when asked for or when this first column has a total; later
            ' columns with UseTotal switch it on at the Summary.Add step below.
            grdView.OptionsView.ShowFooter = exibirRodape OrElse UseTotal
            grdView.OptionsView.ShowVerticalLines = If(mostrarLinhasVerticais, DefaultBoolean.True, DefaultBoolean.False)
            grdView.OptionsView.ShowHorizontalLines = If(mostrarLinhasHorizontais, DefaultBoolean.True, DefaultBoolean.False)
            grdView.OptionsView.ShowColumnHeaders = showColumnHeaders
            grdView.OptionsView.GroupFooterShowMode = visualizacaoGrupo
            grdView.OptionsMenu.EnableColumnMenu = permitirMenuNaColuna
            grdView.OptionsMenu.EnableFooterMenu = permitirMenuNoRodape
            grdView.OptionsMenu.EnableGroupPanelMenu = permitirMenuNoCampoAgrupamento
        End If

        ' AddField appends the column bound to the field codigo, and the name is derived from it:
        ' "valor" gives "colvalor".
        Dim coluna As GridColumn = grdView.Columns.AddField(codigo)
        coluna.Name = "col" & codigo
        coluna.Caption = desc
        coluna.OptionsColumn.AllowEdit = habilitarEdicao
        ' ReadOnly is always kept as the opposite of AllowEdit, so a column is either editable or
        ' locked.
        coluna.OptionsColumn.ReadOnly = Not habilitarEdicao
        coluna.OptionsColumn.AllowSort = If(permitirOrdenacao, DefaultBoolean.True, DefaultBoolean.False) = DefaultBoolean.True
        coluna.OptionsColumn.AllowGroup = permitirAgrupar
        coluna.OptionsColumn.AllowMove = permitirMoverColuna
        ' Filtering is off only when both habilitarProcura and permitirFiltro are False; both
        ' default to True.
        coluna.OptionsFilter.AllowFilter = habilitarProcura OrElse permitirFiltro
        coluna.DisplayFormat.FormatType = FormatoColuna
        coluna.DisplayFormat.FormatString = If(formatacao, "")
        ' A width of 0 or less keeps the grid's default width; a positive Double is rounded by
        ' CInt.
        If larguraColuna > 0 Then coluna.Width = CInt(larguraColuna)
        ' Rows only grow to fit wrapped text when RowAutoHeight is on for the whole view. This
        ' step sets it on any call, and nothing here turns it off again.
        If quebrarTexto OrElse criaCampoMemo Then
            coluna.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
            grdView.OptionsView.RowAutoHeight = True
        End If
        coluna.Visible = colunaVisivel

        ' The total's format is chosen in this order: formatacaoRodape, then formatacao, then
        ' "{0}". For example, formatacao "n2" with an empty formatacaoRodape gives "n2".
        Dim formatoTotal As String = If(String.IsNullOrEmpty(formatacaoRodape), If(String.IsNullOrEmpty(formatacao), "{0}", formatacao), formatacaoRodape)
        If UseTotal Then
            ' The footer total uses tipoCalculo, which is Sum unless given, over this column's own
            ' field.
            coluna.Summary.Add(tipoCalculo, codigo, formatoTotal)
            grdView.OptionsView.ShowFooter = True
        End If
        ' The group total appears in each group's footer, following the GroupFooterShowMode set by
        ' the clearing call.
        If UseAgrupaFormula Then grdView.GroupSummary.Add(tipoCalculo, codigo, coluna, formatoTotal)
    End Sub

    ''' <summary>The same column, its settings taken from a cls_configuracao_grid (the view and control it names).</summary>
    Public Sub CriaColunaGridAtivo(configuracao As cls_configuracao_grid)
        With configuracao
            ' Several arguments are fixed rather than read from the configuration:
            ' formatacaoRodape is "", permitirAgrupar is True and quebrarTexto is False. The group
            ' panel appears only for DefaultBoolean.True, while grid lines are shown unless
            ' explicitly False, so Default counts as shown. exibirCampoAgrupamento drives the
            ' group totals, and filtering is allowed when either filter flag is set.
            CriaColunaGridGeral(.grdView, .grdControl, .limparGrid, .nomeCampoTabela, .captionDaColuna, .tipoColuna, .habilitarEdicaoDados,
                                .habilitarProcuraColuna, .formatacaoDoCampo, .habilitaSomaDaColuna, .colunaVisivel, .permitirOrdenacaoDaColuna,
                                .exibirCampoAgrupamento, "", True, .larguraColuna, .permitirRemoverColua, .mostrarPainelDeAgrupamento = DefaultBoolean.True,
                                .criaCampoMemo, .exibirRodape, .mostrarLinhasVerticais <> DefaultBoolean.False, .mostrarLinhasHorizontais <> DefaultBoolean.False,
                                .permitirMenuNaColuna, .permitirMenuNoRodape, .permitirMenuNoCampoAgrupamento, .destacarLinha, .habilitarBotaoNaSubGrid,
                                .habilitaDetalheSubGrid, .habilarViewSubGrid, .showColumnHeaders, .visualizacaoGrupo, .tipoCalculo, .destacarCampoLinhaAbaixo,
                                .habilitarFiltroNaGrid OrElse .habilitarProcuraColuna, .posicaoLinhaAbaixo, False)
            ' This relies on CriaColunaGridGeral having just appended the new column as the last
            ' item of Columns.
            Dim coluna As GridColumn = .grdView.Columns(.grdView.Columns.Count - 1)
            ' A limit of 0 or less leaves the column's minimum and maximum widths untouched.
            If .tamanhoMinimo > 0 Then coluna.MinWidth = .tamanhoMinimo
            If .tamanhoMaximo > 0 Then coluna.MaxWidth = .tamanhoMaximo
            ' Like the other view-wide options, the find panel is set only by the clearing call.
            If .limparGrid Then
                .grdView.OptionsFind.AlwaysVisible = .permitirPainelDeBusca = DefaultBoolean.True
            End If
        End With
    End Sub

    ''' <summary>
    ''' A column of a detail view (a sub-grid) of grdControl: the view is added to the control's views the first
    ''' time, captioned nomeNivel; then the column is added as CriaColunaGridGeral does.
    ''' </summary>
    Public Sub CriaColunasSubGrid(grdView As GridView, grdControl As GridControl, nomeNivel As String, limparGrid As Boolean, codigo As String, desc As String,
                                  FormatoColuna As FormatType, habilitarEdicao As Boolean, habilitarProcura As Boolean, formatacao As String,
                                  UseTotal As Boolean, colunaVisivel As Boolean, permitirOrdenacao As Boolean, UseAgrupaFormula As Boolean,
                                  formatacaoRodape As String, permitirAgrupar As Boolean, larguraColuna As Double, permitirMoverColuna As Boolean,
                                  mostrarPainelAgrupamento As Boolean, criaCampoMemo As Boolean, exibirRodape As Boolean, mostrarLinhasVerticais As Boolean,
                                  mostrarLinhasHorizontais As Boolean, showColumnHeaders As Boolean, permitirMenuNaColuna As Boolean,
                                  permitirMenuNoRodape As Boolean, permitirMenuNoCampoAgrupamento As Boolean, habilitarBotaoNaSubGrid As Boolean,
                                  destacarLinha As Boolean, habilitaDetalheSubGrid As Boolean, habilarViewSubGrid As Boolean, destacarCampoLinhaAbaixo As Boolean,
                                  permitirFiltro As Boolean, mostrarAbasDetalhe As Boolean, expandirDetalhe As Boolean, quebrarTexto As Boolean,
                                  mostrarNivel As Boolean, tipoCalculo As SummaryItemType, visualizacaoGrupo As GroupFooterShowMode)
        ' The Contains check means repeated calls for the same detail view register it with the
        ' control only once.
        If grdControl IsNot Nothing AndAlso Not grdControl.ViewCollection.Contains(grdView) Then
            grdControl.ViewCollection.Add(grdView)
        End If
        ' Nothing is passed for the control, so the detail view is never made the control's main
        ' view. posicaoLinhaAbaixo is fixed at 0.
        CriaColunaGridGeral(grdView, Nothing, limparGrid, codigo, desc, FormatoColuna, habilitarEdicao, habilitarProcura, formatacao, UseTotal,
                            colunaVisivel, permitirOrdenacao, UseAgrupaFormula, formatacaoRodape, permitirAgrupar, larguraColuna, permitirMoverColuna,
                            mostrarPainelAgrupamento, criaCampoMemo, exibirRodape, mostrarLinhasVerticais, mostrarLinhasHorizontais,
                            permitirMenuNaColuna, permitirMenuNoRodape, permitirMenuNoCampoAgrupamento, destacarLinha, habilitarBotaoNaSubGrid,
                            habilitaDetalheSubGrid, habilarViewSubGrid, showColumnHeaders, visualizacaoGrupo, tipoCalculo, destacarCampoLinhaAbaixo,
                            permitirFiltro, 0, quebrarTexto)
        ' The level caption is set after the column exists and only on the clearing call, so later
        ' columns keep the first caption.
        If limparGrid Then grdView.ViewCaption = nomeNivel
    End Sub

End Class
