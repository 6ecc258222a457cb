' Lists NF-e identification records that are not deleted and not yet generated for one store, and
' lets the user send a chosen record to the NF-e form or open its access key on the national NF-e
' portal. The constructor builds the grid columns, clears the form, fills the store combo and
' loads the grid; at that point idloja is still 0, so the first load asks only for rows with
' idloja 0. The idloja field is shared state: CarregarId sets it from the combo and Selecionar
' overwrites it from the chosen row, and PreencherGrid always filters by its current value.
Imports GwEnum
Imports CytaRio
Imports NFe.Classes
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json

Public Class frm_Selecao_Nfe
    ''' <summary>
    ''' Created together with this form and used only to call GravarBdNfe. Because Fechar only hides
    ''' this form, the same instance is kept across uses.
    ''' </summary>
    Private frm_Nfe As New frm_NFESolucoes
    Dim selecionado As Object
    Dim row As DataRow
    Dim numeroNota As Integer
    Dim numeroControle As Integer
    Dim idloja As Integer
    Dim id As Integer
    Sub New()

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        CriarGrid()
        LimparForm()
        CarregarEmpresas()
        PreencherGrid()
        ' Adicione qualquer inicialização após a chamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Defines the five grid columns in display order. Each call to CriaColunaGridAtivo appends one
    ''' column.
    ''' </summary>
    Sub CriarGrid()
        Try
            ' Only this first column passes limparGrid = True, so any existing columns are cleared
            ' once before the rest are appended.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = gridSelectNfe,
                                                                              .grdView = gridViewSelectNfe,
                                                                              .limparGrid = True,
                                                                              .captionDaColuna = "Número controle",
                                                                              .nomeCampoTabela = "numero_controle",
                                                                              .tipoColuna = 1,
                                                                              .exibirCampoAgrupamento = False,
                                                                              .exibirRodape = False,
                                                                              .habilitaSomaDaColuna = False,
                                                                              .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                                                              .larguraColuna = 10,
                                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = gridSelectNfe,
                                                                              .grdView = gridViewSelectNfe,
                                                                              .limparGrid = False,
                                                                              .captionDaColuna = "Número nota",
                                                                              .nomeCampoTabela = "numero_nota",
                                                                              .tipoColuna = 1,
                                                                              .exibirCampoAgrupamento = False,
                                                                              .exibirRodape = False,
                                                                              .habilitaSomaDaColuna = False,
                                                                              .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                                                              .larguraColuna = 10,
                                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = gridSelectNfe,
                                                                              .grdView = gridViewSelectNfe,
                                                                              .limparGrid = False,
                                                                              .captionDaColuna = "IDLOJA",
                                                                              .nomeCampoTabela = "idloja",
                                                                              .tipoColuna = 1,
                                                                              .exibirCampoAgrupamento = False,
                                                                              .exibirRodape = False,
                                                                              .habilitaSomaDaColuna = False,
                                                                              .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                                                              .larguraColuna = 10,
                                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = gridSelectNfe,
                                                                              .grdView = gridViewSelectNfe,
                                                                              .limparGrid = False,
                                                                              .captionDaColuna = "Razâo Social",
                                                                              .nomeCampoTabela = "razao",
                                                                              .tipoColuna = 3,
                                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = gridSelectNfe,
                                                                      .grdView = gridViewSelectNfe,
                                                                      .limparGrid = False,
                                                                      .captionDaColuna = "Chave",
                                                                      .nomeCampoTabela = "chnfe",
                                                                      .tipoColuna = 3,
                                                                      .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The grid allows several rows to be selected, but Selecionar and BaixarXml act on a
            ' row only when exactly one is selected.
            gridViewSelectNfe.OptionsSelection.MultiSelect = True
            gridViewSelectNfe.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Belnonex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the grid for the current idloja, keeping only rows with excluido = 0 and gerada = 0.
    ''' </summary>
    Sub PreencherGrid()
        Try
            ' Clears the binding first so the grid drops its old rows before the new table is
            ' bound.
            gridSelectNfe.DataSource = ""
            gridSelectNfe.DataSource = utilitarios.RealizaConecaoMysqlDataTable("SELECT id, idloja,chnfe, numero_controle, numero_nota, razao" &
                                                                           " FROM gw_nota_identificacao where idloja=" & idloja & " and excluido=0 and gerada=0", TipoConexaoBancoDados.MySql, "", "evrafen")
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Belnonex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the store combo with the idloja value of each row returned by
    ''' licenca.ListagemEmpresas.
    ''' </summary>
    Sub CarregarEmpresas()
        Try
            cboIdloja.Properties.Items.Clear()

            Dim dt As DataTable = licenca.ListagemEmpresas()
            For i As Integer = 0 To dt.Rows.Count - 1
                cboIdloja.Properties.Items.Add(dt.Rows(i)("idloja"))
            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Belnonex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected store into idloja and reloads the grid.
    ''' </summary>
    Sub CarregarId()
        Try
            ' If nothing is selected, SelectedItem is Nothing and the ToString call throws. The
            ' Catch below then shows the same message as the Else branch.
            If Not String.IsNullOrEmpty(cboIdloja.SelectedItem.ToString) Then
                ' A string is assigned to an Integer here. A non-numeric value throws and reaches
                ' the Catch, which shows the same message.
                idloja = cboIdloja.SelectedItem.ToString
                PreencherGrid()
            Else
                MessageBox.Show("Necessário informa uma empresa!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        Catch
            MessageBox.Show("Necessário informa uma empresa!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the combo text and unbinds the grid. The constructor calls this before any data is
    ''' loaded.
    ''' </summary>
    Sub LimparForm()
        cboIdloja.Text = ""
        gridSelectNfe.DataSource = ""
        cboIdloja.Text = ""

    End Sub

    ''' <summary>
    ''' With exactly one row selected, passes that row's control number, note number and store to
    ''' frm_Nfe.GravarBdNfe. With zero rows or several rows selected, it reloads the grid from the
    ''' combo instead.
    ''' </summary>
    Sub Selecionar()
        Try

            If gridViewSelectNfe.GetSelectedRows().Count = 1 Then
                selecionado = gridViewSelectNfe.GetSelectedRows
                ' Pega a linha selecionada no grid
                row = gridViewSelectNfe.GetDataRow(selecionado(0))
                numeroNota = CInt(row("numero_nota"))
                numeroControle = CInt(row("numero_controle"))
                ' Overwrites idloja with the row's store, so the reload below and later reloads
                ' use this store even if the combo shows another.
                idloja = CInt(row("idloja"))
                id = CInt(row("id"))
                frm_Nfe.GravarBdNfe(numeroControle, numeroNota, idloja)
                ' Reloads with the same gerada = 0 filter, so the grid reflects any change
                ' GravarBdNfe made to the row.
                PreencherGrid()
            Else
                CarregarId()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Belnonex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected; otherwise it does nothing and gives no message.
    ''' </summary>
    Sub BaixarXml()
        Try
            If gridViewSelectNfe.GetSelectedRows().Count = 1 Then
                selecionado = gridViewSelectNfe.GetSelectedRows
                ' Pega a linha selecionada no grid
                row = gridViewSelectNfe.GetDataRow(selecionado(0))
                Dim chave As Object
                chave = row("chnfe")
                ' OrElse stops at IsDBNull, so a database null never reaches String.IsNullOrEmpty,
                ' which would fail to convert DBNull to a string.
                If IsDBNull(chave) OrElse String.IsNullOrEmpty(chave) Then
                    MessageBox.Show("Chave da inválido", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Opens the NF-e portal consultation page for this access key in the system's
                ' default handler.
                Process.Start("https://www.nfe.fazenda.gov.br/portal/consultaRecaptcha.aspx?nfe=" & chave)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Belnonex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its frm_Nfe stay alive and can be
    ''' shown again.
    ''' </summary>
    Sub Fechar()
        Hide()
    End Sub


    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnSelect_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSelect.ItemClick
        Selecionar()
    End Sub

    ''' <summary>
    ''' Enter in the store combo runs the same search as the Buscar button.
    ''' </summary>
    Private Sub cboIdloja_KeyDown(sender As Object, e As KeyEventArgs) Handles cboIdloja.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregarId()
        End If
    End Sub

    Private Sub btnBaixarXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixarXml.ItemClick
        BaixarXml()
    End Sub

    Private Sub btnBuscar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBuscar.ItemClick
        CarregarId()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F5 selects, Escape hides the form, F7 opens the key on the portal and
    ''' F3 searches by store. Each key is checked separately, so only the action matching the
    ''' pressed key runs.
    ''' </summary>
    Private Sub frm_Selecao_Nfe_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Selecionar()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.F7 Then
            BaixarXml()
        End If
        If e.KeyCode = Keys.F3 Then
            CarregarId()
        End If
    End Sub

End Class
