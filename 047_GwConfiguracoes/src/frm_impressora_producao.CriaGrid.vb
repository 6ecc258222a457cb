' Builds the grid that lists the print-sector printer settings and resets the form for a new
' entry. The constructor runs the designer setup and then CriaGrid, which defines one column per
' data field through a shared helper. The columns are the sector and its disabled flag, six
' settings each for the production, contingency and copy printers, the contingency and copy
' activation flags, and the change time and operator. NovoForm is called separately: it runs the
' loaders in a fixed order, then sets the buttons of the shared configuration form and the active
' tab. Both methods pass any exception to the shared error logger instead of raising it.
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frm_impressora_producao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created with each instance of the form as a field initializer, which runs before the
    ''' constructor body, so it already exists when InitializeComponent and CriaGrid run.
    ''' </summary>
    Dim configuracaoDll As New MireVel.Configuracao.Funcoes

    Public Sub New()
        InitializeComponent()
        ' CriaGrid has to follow InitializeComponent because it hands grdView and grdControl, the
        ' designer-created controls, to the helper. No data is loaded here; loading happens only
        ' in NovoForm.
        CriaGrid()
    End Sub

    ''' <summary>
    ''' Defines every grid column in display order, one helper call per field, each giving the field
    ''' name and then the header caption. All calls share one long positional argument list. The
    ''' setor call differs from the rest in the third and tenth flags, in several flags after the
    ''' 0.0, and in its summary type, so copying any line as a template carries those values along.
    ''' </summary>
    Sub CriaGrid()
        Try
            ' Count is the summary for this column, while every other column uses Sum. With
            ' GroupFooterShowMode.VisibleIfExpanded, such a summary shows in the footer of an
            ' expanded group.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, True, "setor", "Setor de Impressão", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0.0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)
            ' The flag columns (desativado here, and contingencia and copia below) use exactly the
            ' same argument list as the printer setting columns; only the field name and caption
            ' change.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "desativado", "Desativado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            'Produção
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "comunicacao_master", "Comunicação [Produção]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Each of the three printer groups repeats the same six fields with a suffix: _master
            ' for production, then _contingencia and _copia. Adding a setting means adding one
            ' call to each group and keeping the suffix and the bracketed caption in step.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "modelo_master", "Modelo [Produção]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "vias_master", "Vias [Produção]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "ip_master", "Endereço IP / Impressora [Produção]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "bip_master", "Bip [Produção]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "espaco_master", "Espaçamento [Produção]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            'Contingência
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "contingencia", "Contingência Ativa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' This group comes right after its activation flag column, contingencia. Because the
            ' order of the calls is the order of the columns on screen, each flag sits just left
            ' of the settings it belongs to.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "comunicacao_contingencia", "Comunicação [Contingência]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "modelo_contingencia", "Modelo [Contingência]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "vias_contingencia", "Vias [Contingência]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "ip_contingencia", "Endereço IP / Impressora [Contingência]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "bip_contingencia", "Bip [Contingência]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "espaco_contingencia", "Espaçamento [Contingência]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            'Cópia
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "copia", "Cópia Ativa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Same six fields as the production and contingency groups, placed after the copia
            ' flag column, with the _copia suffix and the [Cópia] caption tag.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "comunicacao_copia", "Comunicação [Cópia]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "modelo_copia", "Modelo [Cópia]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "vias_copia", "Vias [Cópia]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "ip_copia", "Endereço IP / Impressora [Cópia]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "bip_copia", "Bip [Cópia]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "espaco_copia", "Espaçamento [Cópia]", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' datahora is the only column given FormatType.Custom; the format string argument
            ' beside it is left empty, as in every other call.
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "datahora", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(grdView, grdControl, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' The column is looked up by field name, so this line depends on the setor call above
            ' having run and on the name matching exactly. Pinning it to the left keeps the sector
            ' visible while the many printer columns scroll horizontally.
            grdView.Columns("setor").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            ' Runs after every column has been added, so all of them are sized together. NovoForm
            ' has not loaded any data yet at this point, so the widths fit what the grid holds at
            ' construction.
            grdView.BestFitColumns()

        Catch ex As Exception
            ' A failure in any helper call skips the remaining column setup, including the pinning
            ' and best fit. The exception is only logged, and the form still opens with whatever
            ' columns were already added.
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new record, with all steps in order inside one Try. For example, if
    ''' CarregaConfiguracoes throws, then CarregaGridListagem, PreencheLayoutImpressaoPedido and the
    ''' button and tab settings are all skipped, and the error is only logged.
    ''' </summary>
    Public Sub NovoForm()
        Try
            PreencheCombos()
            CarregaSetoresImpressao()
            CarregaConfiguracoes()
            CarregaGridListagem()
            PreencheLayoutImpressaoPedido()
            ' The Excluir and Gravar buttons belong to the configuration form held in
            ' mdl_formulario, not to this form. A new entry starts with delete turned off and save
            ' turned on.
            mdl_formulario.form_configuracao.btnExcluir.Enabled = False
            mdl_formulario.form_configuracao.btnGravar.Enabled = True
            ' Switches to the sector tab every time NovoForm runs, whichever tab was selected
            ' before.
            abaPrincipal.SelectedTabPage = abaSetorImpressao
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
End Class
