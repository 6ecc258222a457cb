' Builds and fills a grid of group and subgroup pairs, each showing its e-commerce category, a
' flag for every weekday and that day's start and end hours, and copies the focused row into the
' edit controls. CriaGridEcommerceCategoria defines the view's columns, and
' CarregaGridEcommerceCategoria later binds a table whose field names match them. All loads go
' through the shared cadastro.Produtos.GrupoSubgrupo object, whose IdLoja (and Grupo for
' subgroups) must be set before each loader call. When cardapioTablet is set, groups and subgroups
' are kept only if they appear in dtProdutoFast. ObterDadosDaGrid fills the editors, reloads the
' subgroup lookup through CarregaComboGrupo(True) and puts the form in alter mode.
Option Compare Text

Imports CytaRio
Imports GwEnum.Enuns

Partial Public Class frm_cadastro_grupo_subgrupo_ecommerce
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaracao de variaveis"
#End Region

#Region "Controles"
#End Region

#Region "Metodos Criação Grid"
    ''' <summary>
    ''' Defines the view's columns by field name; these names must match those of the table bound in
    ''' CarregaGridEcommerceCategoria, whose grouping and fixing code looks columns up by the same
    ''' names. It must therefore run before any load.
    ''' </summary>
    Public Sub CriaGridEcommerceCategoria()
        Try

            'Criação das colunas fixas
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, True, "id", "Id", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, False, False, False, False, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "subgrupo", "Subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "categoria_ecommerce", "Categoria", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Each weekday flag column is followed by its start and final hour columns, and the
            ' pattern repeats from Sunday to Saturday with identical arguments. A new per-day
            ' field has to be added here, to the table schema and to the positional Rows.Add in
            ' CarregaGridEcommerceCategoria.
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "dom", "Domingo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_inicio_dom", "Hora Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_final_dom", "Hora Final", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "seg", "Segunda", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_inicio_seg", "Hora Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_final_seg", "Hora Final", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "ter", "Terça", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_inicio_ter", "Hora Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_final_ter", "Hora Final", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "qua", "Quarta", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_inicio_qua", "Hora Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_final_qua", "Hora Final", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "qui", "Quinta", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_inicio_qui", "Hora Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_final_qui", "Hora Final", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "sex", "Sexta", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_inicio_sex", "Hora Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_final_sex", "Hora Final", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "sab", "Sabado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_inicio_sab", "Hora Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCategoriaEcommerce, grdControlCategoriaEcommerce, False, "hora_final_sab", "Hora Final", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' No data is bound yet at this point, so widths fit the captions only; the load method
            ' calls BestFitColumns again once rows exist.
            grdViewCategoriaEcommerce.BestFitColumns()

        Catch ex As Exception
            ' Exceptions are logged and not rethrown, so a failure part way leaves only the
            ' columns created before it.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub
#End Region

#Region "Metodos do frmulario"
    ''' <summary>
    ''' Fetches the rows for the store in idLojaCadastro, copies them into a new table with a fixed
    ''' schema, filtering when cardapioTablet is set, then binds the table and groups it as a
    ''' two-level tree.
    ''' </summary>
    Public Sub CarregaGridEcommerceCategoria()
        Try
            Dim dtGridFinal As New DataTable
            Dim dtDados As New DataTable
            ' The loader takes no arguments, so the store reaches it only through this property;
            ' setting it after the call would load the previous store.
            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
            dtDados = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubGrupoCategoriraecommerce()

            ' On an empty result nothing is rebound, so the grid keeps whatever rows an earlier
            ' load left in it.
            If dtDados.Rows.Count > 0 Then

                ' The column order here is the order Rows.Add below relies on: text fields, then
                ' the seven flags, then the hour pairs. It differs from the grid's column order,
                ' which follows field names rather than positions.
                dtGridFinal.Columns.Add("grupo", GetType(String))
                dtGridFinal.Columns.Add("subgrupo", GetType(String))
                dtGridFinal.Columns.Add("categoria_ecommerce", GetType(String))
                dtGridFinal.Columns.Add("dom", GetType(Boolean))
                dtGridFinal.Columns.Add("seg", GetType(Boolean))
                dtGridFinal.Columns.Add("ter", GetType(Boolean))
                dtGridFinal.Columns.Add("qua", GetType(Boolean))
                dtGridFinal.Columns.Add("qui", GetType(Boolean))
                dtGridFinal.Columns.Add("sex", GetType(Boolean))
                dtGridFinal.Columns.Add("sab", GetType(Boolean))
                dtGridFinal.Columns.Add("hora_inicio_dom", GetType(String))
                dtGridFinal.Columns.Add("hora_final_dom", GetType(String))
                dtGridFinal.Columns.Add("hora_inicio_seg", GetType(String))
                dtGridFinal.Columns.Add("hora_final_seg", GetType(String))
                dtGridFinal.Columns.Add("hora_inicio_ter", GetType(String))
                dtGridFinal.Columns.Add("hora_final_ter", GetType(String))
                dtGridFinal.Columns.Add("hora_inicio_qua", GetType(String))
                dtGridFinal.Columns.Add("hora_final_qua", GetType(String))
                dtGridFinal.Columns.Add("hora_inicio_qui", GetType(String))
                dtGridFinal.Columns.Add("hora_final_qui", GetType(String))
                dtGridFinal.Columns.Add("hora_inicio_sex", GetType(String))
                dtGridFinal.Columns.Add("hora_final_sex", GetType(String))
                dtGridFinal.Columns.Add("hora_inicio_sab", GetType(String))
                dtGridFinal.Columns.Add("hora_final_sab", GetType(String))

                ' Copies row by row instead of binding dtDados directly, so that filtered groups
                ' can be skipped and only the listed fields reach the grid.
                For i As Integer = 0 To dtDados.Rows.Count - 1
                    ' In tablet mode a group is kept only if dtProdutoFast holds at least one
                    ' product in it. For example, if dtProdutoFast has products only in group
                    ' "Bebidas", every row of any other group is skipped.
                    If cardapioTablet = True Then
                        If dtProdutoFast.Rows.Count > 0 Then
                            ' Single quotes are doubled to escape them inside the filter
                            ' expression, so a group named D'Ajuda becomes 'D''Ajuda'. The match
                            ' follows the DataTable's own case rules, not Option Compare Text.
                            If dtProdutoFast.Select("grupo='" & dtDados.Rows(i)("grupo").ToString.Replace("'", "''") & "'").Length <= 0 Then
                                Continue For
                            End If
                        Else
                            ' If dtProdutoFast is empty, the method returns on the first row
                            ' before binding, so the grid keeps its previous content, just as on
                            ' an empty result.
                            Exit Sub
                        End If
                    End If
                    ' Values are taken positionally, in the same order as the columns added above;
                    ' a DBNull in the source passes through as DBNull.
                    dtGridFinal.Rows.Add(dtDados.Rows(i)("grupo"),
                                         dtDados.Rows(i)("subgrupo"),
                                         dtDados.Rows(i)("categoria_ecommerce"),
                                         dtDados.Rows(i)("dom"),
                                         dtDados.Rows(i)("seg"),
                                         dtDados.Rows(i)("ter"),
                                         dtDados.Rows(i)("qua"),
                                         dtDados.Rows(i)("qui"),
                                         dtDados.Rows(i)("sex"),
                                         dtDados.Rows(i)("sab"),
                                         dtDados.Rows(i)("hora_inicio_dom"),
                                         dtDados.Rows(i)("hora_final_dom"),
                                         dtDados.Rows(i)("hora_inicio_seg"),
                                         dtDados.Rows(i)("hora_final_seg"),
                                         dtDados.Rows(i)("hora_inicio_ter"),
                                         dtDados.Rows(i)("hora_final_ter"),
                                         dtDados.Rows(i)("hora_inicio_qua"),
                                         dtDados.Rows(i)("hora_final_qua"),
                                         dtDados.Rows(i)("hora_inicio_qui"),
                                         dtDados.Rows(i)("hora_final_qui"),
                                         dtDados.Rows(i)("hora_inicio_sex"),
                                         dtDados.Rows(i)("hora_final_sex"),
                                         dtDados.Rows(i)("hora_inicio_sab"),
                                         dtDados.Rows(i)("hora_final_sab"))
                Next


                ' The old binding is dropped before the new table is assigned; the view's
                ' predefined columns are then matched to the new table by field name.
                grdControlCategoriaEcommerce.DataSource = Nothing
                grdControlCategoriaEcommerce.DataSource = dtGridFinal


                ' Grouping by grupo first and subgrupo second makes subgroup the inner level.
                ' Expanding all groups keeps the data rows visible without clicks. These calls
                ' rely on the view already having columns with these names.
                grdViewCategoriaEcommerce.Columns("grupo").Group()
                grdViewCategoriaEcommerce.Columns("subgrupo").Group()
                grdViewCategoriaEcommerce.ExpandAllGroups()

                ' Fixing the category column on the left keeps it in view while the user scrolls
                ' across the wide block of day and hour columns.
                grdViewCategoriaEcommerce.Columns("categoria_ecommerce").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

                grdViewCategoriaEcommerce.BestFitColumns()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused data row into the edit controls and switches the form buttons to alter
    ''' mode.
    ''' </summary>
    Public Sub ObterDadosDaGrid()
        Try
            ' RowCount also counts group rows. When a group row has focus, GetFocusedDataRow gives
            ' Nothing and the check below leaves the editors untouched.
            If grdViewCategoriaEcommerce.RowCount > 0 Then
                Dim row As DataRow

                row = grdViewCategoriaEcommerce.GetFocusedDataRow

                If IsNothing(row) = True Then
                    Exit Sub
                End If

                ' The group text is set first because CarregaComboGrupo(True) at the end reads
                ' cmbGrupo.Text to choose which subgroups to load.
                cmbGrupo.Text = row("grupo").ToString
                ' The subgroup goes in as its name, which is both the display and value member of
                ' the lookup, so it matches an item once the lookup is reloaded.
                lkpSubgrupo.EditValue = row("subgrupo").ToString
                cmbCategoria.Text = row("categoria_ecommerce").ToString

                ' Checked takes the Object value through an implicit conversion. A DBNull here
                ' raises an exception, which is caught and logged, and the controls below this
                ' point keep their old values.
                chkAtivarDomingo.Checked = row("dom")
                tseInicioDomingo.EditValue = row("hora_inicio_dom").ToString
                tseFinalDomingo.EditValue = row("hora_final_dom").ToString

                chkAtivarSegunda.Checked = row("seg")
                tseInicioSegunda.EditValue = row("hora_inicio_seg").ToString
                tseFinalSegunda.EditValue = row("hora_final_seg")

                chkAtivarTerca.Checked = row("ter")
                tseInicioTerca.EditValue = row("hora_inicio_ter").ToString
                tseFinalTerca.EditValue = row("hora_final_ter").ToString

                chkAtivarQuarta.Checked = row("qua")
                tseInicioQuarta.EditValue = row("hora_inicio_qua").ToString
                tseFinalQuarta.EditValue = row("hora_final_qua").ToString

                chkAtivarQuinta.Checked = row("qui")
                tseInicioQuinta.EditValue = row("hora_inicio_qui").ToString
                tseFinalQuinta.EditValue = row("hora_final_qui").ToString

                chkAtivarSexta.Checked = row("sex")
                tseIniciosexta.EditValue = row("hora_inicio_sex").ToString
                tseFinalSexta.EditValue = row("hora_final_sex").ToString

                chkAtivarSabado.Checked = row("sab")
                tseInicioSabado.EditValue = row("hora_inicio_sab").ToString
                tseFinalSabado.EditValue = row("hora_final_sab").ToString

                ' Reloads the subgroup lookup for the group just written. Because the lookup
                ' already holds a value, the first-item default in CarregaComboGrupo does not
                ' override it.
                CarregaComboGrupo(True)
                grdViewCategoriaEcommerce.Focus()

                ' Moves the form into alter mode, so the values now in the editors update the
                ' selected record.
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try

    End Sub
    ''' <summary>
    ''' Has two modes. With the argument False it refills the group combo; with True it refills the
    ''' subgroup lookup for the group currently in cmbGrupo. Both modes take the store from
    ''' idLojaCadastro.
    ''' </summary>
    Public Sub CarregaComboGrupo(Optional CarregaComboSubgrupo As Boolean = False)
        Try
            Dim dtDados As New DataTable
            Dim dtProdutoGrupoSub As New DataTable

            If CarregaComboSubgrupo Then
                ' With no group chosen there is nothing to load, and the lookup keeps its previous
                ' source.
                If cmbGrupo.Text = "" Then
                    Exit Sub
                End If

                dtProdutoGrupoSub.Clear()
                cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
                ' The subgroup loader reads both IdLoja and Grupo from the shared object, so both
                ' must be set before the call.
                cadastro.Produtos.GrupoSubgrupo.Grupo = cmbGrupo.Text
                dtDados = cadastro.Produtos.GrupoSubgrupo.CarregaComboSubgrupoEcommerce()

                If dtDados.Rows.Count > 0 Then


                    ' In tablet mode the result is replaced by a narrower table holding only
                    ' subgroup and category, with each subgroup kept once and only if
                    ' dtProdutoFast has products in it.
                    If cardapioTablet = True Then

                        dtProdutoGrupoSub.Clear()
                        dtProdutoGrupoSub.Columns.Add("subgrupo")
                        dtProdutoGrupoSub.Columns.Add("categoria_ecommerce")

                        If dtProdutoFast.Rows.Count > 0 Then

                            For x = 0 To dtDados.Rows.Count - 1
                                ' The same quote doubling as in the grid load protects the filter
                                ' from subgroup names containing an apostrophe.
                                If dtProdutoFast.Select("subgrupo='" & dtDados.Rows(x)("subgrupo").ToString.Replace("'", "''") & "'").Length > 0 Then
                                    ' Removes duplicates: if two source rows both have subgroup
                                    ' "Sucos", only the first is imported. ImportRow copies values
                                    ' by column name, so only subgroup and categoria_ecommerce are
                                    ' carried over.
                                    If dtProdutoGrupoSub.Select("subgrupo ='" & dtDados.Rows(x)("subgrupo").ToString.Replace("'", "''") & "'").Length <= 0 Then
                                        dtProdutoGrupoSub.ImportRow(dtDados.Rows(x))
                                    End If
                                End If
                            Next
                        End If
                        ' When dtProdutoFast is empty the new table stays empty, so the check
                        ' below fails and the lookup keeps its old source.
                        dtDados = dtProdutoGrupoSub
                    End If
                    If dtDados.Rows.Count > 0 Then
                        lkpSubgrupo.Properties.DataSource = Nothing
                        lkpSubgrupo.Properties.DataSource = dtDados
                        ' Display and value are both the subgroup name, so EditValue is always a
                        ' plain name string, as written by ObterDadosDaGrid.
                        lkpSubgrupo.Properties.DisplayMember = "subgrupo"
                        lkpSubgrupo.Properties.ValueMember = "subgrupo"
                        lkpSubgrupo.Properties.NullText = ""
                        ' The first subgroup is selected only when nothing is shown yet, so a
                        ' value already placed in the lookup survives the reload.
                        If lkpSubgrupo.Text = "" Then
                            lkpSubgrupo.ItemIndex = 0
                        End If

                    End If
                End If
            Else

                ' Group mode: the combo items are cleared first and then refilled from the store's
                ' groups.
                cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
                dtDados = cadastro.Produtos.GrupoSubgrupo.CarregaComboGrupoEcommerce()

                cmbGrupo.Properties.Items.Clear()
                For i As Integer = 0 To dtDados.Rows.Count - 1
                    If cardapioTablet = True Then
                        If dtProdutoFast.Rows.Count > 0 Then
                            ' Applies the same tablet filter as the grid, so the combo offers only
                            ' groups that the grid can also show.
                            If dtProdutoFast.Select("grupo='" & dtDados.Rows(i)("grupo").ToString.Replace("'", "''") & "'").Length <= 0 Then
                                Continue For
                            End If
                        Else
                            ' Leaving here happens after Items.Clear above, so in tablet mode with
                            ' an empty dtProdutoFast the group combo ends up with no items.
                            Exit Sub
                        End If
                    End If
                    cmbGrupo.Properties.Items.Add(dtDados.Rows(i)("grupo"))
                Next

            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the category combo with the store's categories, ordered by name. Items are cleared
    ''' only when the result has rows, so an empty result keeps the previous list.
    ''' </summary>
    Public Sub CarregaComboCategoriaEcommerce()
        Try
            Dim dtCategoriEcommerce As New DataTable
            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
            dtCategoriEcommerce = cadastro.Produtos.GrupoSubgrupo.CarregaCategoriaEcommerce(OrdenacaoCadastrosGerais.Nome, "")

            If dtCategoriEcommerce.Rows.Count > 0 Then
                cmbCategoria.Properties.Items.Clear()
                For i As Integer = 0 To dtCategoriEcommerce.Rows.Count - 1
                    cmbCategoria.Properties.Items.Add(dtCategoriEcommerce.Rows(i)("categoria_ecommerce"))
                Next

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub
#End Region

End Class
