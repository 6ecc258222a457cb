' Copies the ticked products, and the lookup records they point to, from a source store to a
' destination store in the same database. The constructor builds the grid columns, loads the
' source store's products and fills both store pickers. Alterar, run by button or F5, validates
' both stores, can wipe the destination's catalogue tables, and then hands the ticked rows to
' InsertInf. InsertInf skips codes the destination already has, copies each remaining product row,
' and calls Verificar_Insert_Geral for every linked value the product carries. The fields rows,
' idlojaDestino, dataTable and log carry state between these calls, so the calls must keep this
' order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Public Class frm_copia_produtos
    Private util As New CytaRio.Funcoes
    Private cadastro As New GwCadastro.Operacoes
    Private classGrupo = New GwCadastro.cls_cadastro_grupo_subgrupo
    Private classProduto = New GwCadastro.cls_produtos
    Private produto As GwOffice.Models.gw_produto
    Private grupoModel As GwOffice.Models.gw_grupo
    ''' <summary>
    ''' Source store id. It starts at 0, so the load in the constructor asks for store 0, and it
    ''' keeps its last value when a later pick is rejected.
    ''' </summary>
    Private idloja As Integer
    ''' <summary>
    ''' Destination store id. Alterar clears it before validating, and InsertInf sets it again so
    ''' that Verificar_Insert_Geral queries the destination.
    ''' </summary>
    Private idlojaDestino As Integer
    Private codigoProduto As Integer
    ''' <summary>
    ''' Shared result table. VerificarProdutosDestino fills it and InserirRegistro then clears and
    ''' reuses it, so InserirRegistro needs it to be assigned already.
    ''' </summary>
    Private dataTable As DataTable
    Private table As String = Nothing
    ''' <summary>
    ''' Scratch target for Integer.TryParse, shared by both store validators. Assigning Nothing
    ''' makes it start at 0.
    ''' </summary>
    Private out As Integer = Nothing
    Private itens As Array
    Private rowsCount As DataTable
    ''' <summary>
    ''' Late-bound current grid row. Verificar_Insert_Geral reads IDLOJA, GRUPO and SUBGRUPO from
    ''' it, so it must point at the product being copied.
    ''' </summary>
    Private rows
    Private rows1 As DataTable
    Private valorTemp
    Private showColumns As DataTable
    Private showColumnsGlobal As DataTable
    Private colunas As String = Nothing
    Private columnsName As String = Nothing
    Private columnsType As String = Nothing
    Private stringValue As String = Nothing
    Private stringInsert As String = Nothing
    Private rowsInsert As String = Nothing
    Private stgSQL As String = Nothing
    Private stgSqlParameter As String = Nothing
    ''' <summary>
    ''' Set to 1 when any selected code already exists at the destination. Alterar then reports that
    ''' the run finished with errors.
    ''' </summary>
    Private log As Integer
    ''' <summary>
    ''' Name of the day's log file, which the error message in Alterar shows to the user.
    ''' </summary>
    Private dataLog As String
    Private listTabelasInsert

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Columns are defined before NovoFormLoad binds DtProdutos, so the loaded data fills these
        ' configured columns.
        CriarGrid()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        NovoFormLoad()

    End Sub
    Sub CarregarProdutos()
        Try
            'carrega produtos da empresa origem
            cadastro.Produtos.IdLoja = idloja
            ' IdLoja must be set before this call because the load reads it. The resulting
            ' DtProdutos becomes the grid source, and its column names must match the
            ' nomeCampoTabela values in CriarGrid.
            cadastro.Produtos.CarregaCadastroProdutosVendas(GwCadastro.OpcaoPesquisaProduto.Todos, "", True, False, True, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.Codigo, False, False)
            gridProdutos.DataSource = cadastro.Produtos.DtProdutos
            gridViewProdutos.BestFitColumns()


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Sub CriarGrid()
        Try
            ' Only this first column passes limparGrid = True. Every later column passes False and
            ' is appended after it.
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = True, .captionDaColuna = "Codigo", .nomeCampoTabela = "codigo", .larguraFixa = False, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .exibirCampoAgrupamento = False, .exibirRodape = True, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "Descricao", .nomeCampoTabela = "descricao", .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "Preço venda", .nomeCampoTabela = "valor_venda", .tipoCalculo = DevExpress.Data.SummaryItemType.Min, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "Grupo", .nomeCampoTabela = "grupo", .tipoCalculo = DevExpress.Data.SummaryItemType.Sum, .modoDeFiltroColuna = DevExpress.XtraGrid.ColumnFilterMode.DisplayText, .habilitarProcuraColuna = True, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "Subgrupo", .nomeCampoTabela = "subgrupo", .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "Impressão", .nomeCampoTabela = "impressao", .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "Estoque", .nomeCampoTabela = "produto_estoque", .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "ECOMMERCE", .nomeCampoTabela = "produto_ecommerce", .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            util.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = gridProdutos, .grdView = gridViewProdutos, .limparGrid = False, .captionDaColuna = "Produção", .nomeCampoTabela = "produto_producao", .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' Checkbox multi-select is what lets GetSelectedRows in Alterar and InsertInf return
            ' the rows the user ticked.
            gridViewProdutos.OptionsSelection.MultiSelect = True
            gridViewProdutos.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Sub NovoFormLoad()
        Try
            CarregarProdutos()
            ' The store pickers are filled after the products load, so the first product list
            ' always comes from store 0.
            ObterEmpreas()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Sub ObterEmpreas()
        licenca.ObterDadosLicenca()
        ' Both pickers bind the same company list. ValueMember idloja is the value that the
        ' validators parse from EditValue.
        cboEmpresa.Properties.DataSource = licenca.ListagemEmpresas()
        cboEmpresa.Properties.ValueMember = "idloja"
        cboEmpresa.Properties.DisplayMember = "fantasia"
        cboEmpresa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        cboEmpresa.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cboEmpresa.Properties.AutoSearchColumnIndex = 1

        cboDestino.Properties.DataSource = licenca.ListagemEmpresas()
        cboDestino.Properties.ValueMember = "idloja"
        cboDestino.Properties.DisplayMember = "fantasia"
        cboDestino.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        cboDestino.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cboDestino.Properties.AutoSearchColumnIndex = 1
    End Sub
    Sub ValidarEmpresaOrigem()
        Try

            Dim value = If(cboEmpresa.EditValue <> Nothing, cboEmpresa.EditValue, cboEmpresa.Text)
            'EMPRESA Origem
            If Integer.TryParse(value, out) Then
            End If

            ' A picked entry's EditValue wins. Otherwise the typed text must parse to a positive
            ' integer: "7" gives 7, while "0" or "abc" shows the error and leaves idloja
            ' unchanged.
            If cboEmpresa.EditValue <> Nothing Then
                idloja = Integer.Parse(cboEmpresa.EditValue)
            ElseIf Integer.TryParse(cboEmpresa.Text.ToString(), out) Then
                If out > 0 Then
                    idloja = Integer.Parse(out)
                Else
                    MessageBox.Show("Empresa origem esta inválido", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboEmpresa.Focus()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Empresa origem esta inválido", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboEmpresa.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Sub ValidarEmpresaDestino()
        Try

            ' Same rule as the source picker: the picked value wins, otherwise the typed text must
            ' be a positive integer. A rejected entry leaves idlojaDestino as it was, which
            ' Alterar relies on being 0.
            If cboDestino.EditValue <> Nothing Then
                idlojaDestino = Integer.Parse(cboDestino.EditValue)
            ElseIf Integer.TryParse(cboDestino.Text.ToString(), out) Then
                If out > 0 Then
                    idlojaDestino = Integer.Parse(out)
                Else
                    MessageBox.Show("Empresa destino esta inválido", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboDestino.Focus()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Empresa destino esta inválido", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboDestino.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Sub Alterar()
        Try
            ' Reset on every run so the final message reflects only this copy.
            log = 0

            ' These validators show their own message and return; they do not stop this method.
            ' The destination is cleared first, so it stays 0 when rejected and the run stops
            ' here; the source keeps its last value after a rejected selection.
            idlojaDestino = 0
            ValidacaoEmpresas()
            If idlojaDestino = 0 Then Exit Sub

            'VALIDA PARA NÃO COPIAR PARA A MESMA LOJA
            If idloja = idlojaDestino Then
                ' Source and destination ids are compared as integers, so picking a store and
                ' typing its id both count as the same store.
                MessageBox.Show("Selecione empresa diferente", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                cboDestino.Focus()
                Exit Sub
            End If

            'CARREGA PRODUTOS
            If gridViewProdutos.RowCount <= 0 Then CarregarProdutos()

            'VALIDA SE ALGUM PRODUTO DO GRID FOI SELECIONADO
            itens = gridViewProdutos.GetSelectedRows()
            ' Reloading an empty grid leaves nothing ticked, so a run after NovaConsulta always
            ' stops here with this message.
            If itens.Length <= 0 Then
                MessageBox.Show("Necessário selecionar pelo menos 1 produto!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("Confirma a cópia de produtos da empresa " & idloja & " para " & idlojaDestino & "?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            'DELETA PRODUTOS DA LOJA DESTINO CASO ESTIVER CHECK BOX MARCADO
            If chb_deletarProdutosDestino.Checked = True Then DeletarProdutosDestino(idlojaDestino)


            ' Only the product table is named here. The linked tables are copied inside InsertInf,
            ' one product at a time.
            InsertInf("gw_produto", gridViewProdutos, idlojaDestino)

            ' VerificarProdutosDestino sets log when it skips an existing code. dataLog then holds
            ' the name of the file with those lines.
            If log = 1 Then
                MessageBox.Show("Concluído com erro, verifique o LOG: " & dataLog, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Concluído com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Sub ValidacaoEmpresas()
        'validações
        ValidarEmpresaDestino()
        ' The destination is validated first, so Alterar can stop on a rejected destination before
        ' comparing it with the source.
        ValidarEmpresaOrigem()

    End Sub
    Sub DeletarProdutosDestino(ByVal idlojaDest As Integer)
        Try

            ' Each statement removes every row of the destination store from that table, whatever
            ' its excluido value and whichever products are ticked. An exception stops the
            ' remaining deletes and is logged.
            Dim tabelasDeletar = {
               "gw_produto",
               "gw_grupo",
               "gw_setoresimpressao",
               "gw_produto_selecao_app",
               "gw_combo",
               "gw_produto_pizza_subgrupo",
               "gw_cadobs",
               "gw_cadobs_item",
               "gw_produto_adicionais_ecommerce",
               "gw_produto_imposto",
               "gw_produto_happy",
               "gw_produto_mult",
               "gw_produto_referencia",
               "gw_produto_tabela",
               "gw_planoreceita",
               "gw_planodespesa",
               "gw_estoque_unidade"}

            For i = 0 To tabelasDeletar.GetUpperBound(0)
                utilitarios.RealizaConecaoMysqlDataTable("delete from " & tabelasDeletar(i) & " where idloja= " & idlojaDest, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            Next


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Private Sub InserirRegistro(ByVal nomeTabela As String, ByVal stringBD As String, ByVal idlojaDestino As Long, Optional ByVal idLojaOrigem As Integer = 0)
        Try
            ' Clear needs an assigned table. In InsertInf, VerificarProdutosDestino has just set
            ' it for the same product.
            dataTable.Clear()
            dataTable = utilitarios.RealizaConecaoMysqlDataTable(stringBD, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            ' Every row the source query returns is written again, one statement per row.
            For Each i In dataTable.Rows
                ' The store id is rewritten to the destination. Tables without an idloja column
                ' are copied with their values unchanged.
                If dataTable.Columns.Contains("idloja") Then i("idloja") = idlojaDestino
                Dim dic = utilitarios.ConvertDataRowInDictionary(i)
                ' The row's column and value pairs go through the dictionary to
                ' MontaQueryModelGravacao, and the statement it builds is run.
                Dim query = utilitarios.MontaQueryModelGravacao(0, dic, nomeTabela)
                utilitarios.RealizaConecaoMysqlDataTable(query, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")


            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub

    Sub Verificar_Insert_Geral(ByVal tabela_insert As String, ByVal value_insert As String, ByVal coluna_insert As String)
        Try
            ' With no value, the test is whether the destination has any live row in the table at
            ' all. With a value, only rows whose coluna_insert equals it count.
            If String.IsNullOrEmpty(value_insert) Then
                rowsCount = utilitarios.RealizaConecaoMysqlDataTable("select * from " & tabela_insert & " where idloja= " & idlojaDestino & " and excluido = 0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            Else
                rowsCount = utilitarios.RealizaConecaoMysqlDataTable("select * from " & tabela_insert & " where " & coluna_insert & "= '" & EscaparValorSql(value_insert) & "' and idloja= " & idlojaDestino & " and excluido = 0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If

            ' Copying happens only when the destination has no match. For example, a second
            ' product with the same sector in one run finds the first copy and writes nothing.
            If rowsCount.Rows.Count = 0 Then
                ' Groups are matched on both GRUPO and SUBGRUPO from the current source row, not
                ' on the subgroup value alone.
                If String.Compare(tabela_insert, "gw_grupo") = 0 Then
                    InserirRegistro("gw_grupo", "SELECT * FROM " & tabela_insert & " WHERE GRUPO='" & EscaparValorSql(rows("GRUPO")) & "' AND SUBGRUPO='" &
                        EscaparValorSql(rows("SUBGRUPO")) & "' AND IDLOJA= " & rows("IDLOJA") & " AND EXCLUIDO=0", idlojaDestino)
                ElseIf String.IsNullOrEmpty(value_insert) Then
                    InserirRegistro(tabela_insert, "SELECT * FROM " & tabela_insert & " WHERE IDLOJA=" & rows("IDLOJA") & " AND EXCLUIDO=0", idlojaDestino)
                Else
                    InserirRegistro(tabela_insert, "SELECT * FROM " & tabela_insert & " WHERE " & coluna_insert & "='" & EscaparValorSql(value_insert) & "' AND IDLOJA= " & rows("IDLOJA") & " AND EXCLUIDO=0", idlojaDestino)
                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Private Function EscaparValorSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        ' Null and DBNull become an empty string. Backslashes are doubled and quotes are doubled,
        ' so O'Brien becomes O''Brien and a\b becomes a\\b.
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function
    Sub Fechar()
        ' The list is reloaded before hiding, so the form shows fresh data for the current idloja
        ' when it is shown again.
        NovoFormLoad()
        Me.Hide()
    End Sub
    Private Sub GravaArquivoLog(ByVal erro As String)
        Try
            ' The name is day, month and year without zero padding, so every run on one day
            ' appends to the same file.
            dataLog = Date.Now.Day & " " & Date.Now.Month & " " & Date.Now.Year & " copia de produtos.txt"
            ' Any write failure, such as a missing Log folder under the startup path, is
            ' swallowed, and the run continues.
            IO.File.AppendAllText(Application.StartupPath & "\Log\" & dataLog, Environment.NewLine & erro & " " & Date.Now)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub InsertInf(ByVal table As String, ByVal gridViewParemete As GridView, ByVal idlojaInsert As Integer)
        'idlojaDestino - insert sempre será na loja destino

        Try

            Dim rowsStgSQL As DataTable = Nothing

            ' The field is set so that Verificar_Insert_Geral, which reads the field, targets the
            ' same store.
            idlojaDestino = idlojaInsert
            ' The loop bound is taken once. itens is fetched again on each pass and indexed by c.
            For c = 0 To gridViewParemete.GetSelectedRows().Count - 1


                itens = gridViewParemete.GetSelectedRows()
                ' rows("IDLOJA") is the source store of this row, and the copy queries filter on
                ' it.
                rows = gridViewParemete.GetRow(itens(c))

                ' A failure here logs the error and moves to the next product. The product row
                ' already inserted stays, but its remaining linked records are not copied.
                Try

                    'VALIDA SE PRODUTO JÁ EXISTE CASO EXISTIR SEGUE PARA O PRÓXIMO
                    If Not VerificarProdutosDestino(idlojaInsert, rows("codigo")) = True Then Continue For

                    'INSERT PRODUTO
                    InserirRegistro("gw_produto", "SELECT * FROM GW_PRODUTO WHERE CODIGO=" & rows("codigo") & " AND IDLOJA= " & rows("IDLOJA") & " AND EXCLUIDO=0", idlojaInsert)

                    ' combo and pizza are numeric flags. A nonzero flag copies the assembly group
                    ' from the combo table by nome_categoria, or from the pizza subgroup table by
                    ' titulo.
                    If Integer.Parse(rows("combo")) <> 0 Then Verificar_Insert_Geral("gw_combo", rows("grupo_montagem"), "nome_categoria")
                    If Integer.Parse(rows("pizza")) <> 0 Then Verificar_Insert_Geral("gw_produto_pizza_subgrupo", rows("grupo_montagem"), "titulo")
                    If Not String.IsNullOrEmpty(rows("grupo_fiscal").ToString()) Then Verificar_Insert_Geral("gw_produto_imposto", rows("grupo_fiscal").ToString(), "categoria")
                    If Not String.IsNullOrEmpty(rows("subgrupo").ToString()) Then Verificar_Insert_Geral("gw_grupo", rows("subgrupo").ToString(), "subgrupo")
                    If Not String.IsNullOrEmpty(rows("impressao").ToString()) Then Verificar_Insert_Geral("gw_setoresimpressao", rows("impressao").ToString(), "descricao")
                    If Not String.IsNullOrEmpty(rows("grupo_obrigatorio").ToString()) Then Verificar_Insert_Geral("gw_produto_selecao_app", rows("grupo_obrigatorio").ToString(), "grupo")
                    If Not String.IsNullOrEmpty(rows("grupo_adicional").ToString()) Then Verificar_Insert_Geral("gw_produto_adicionais_ecommerce", rows("grupo_adicional").ToString(), "grupo")
                    If Not String.IsNullOrEmpty(rows("grupo_observacao").ToString()) Then
                        ' Observation items are passed no value, so every source item is copied
                        ' only when the destination has none at all.
                        Verificar_Insert_Geral("gw_cadobs_item", "", "")
                        Verificar_Insert_Geral("gw_cadobs", rows("grupo_observacao").ToString(), "titulo")
                    End If
                    If Not String.IsNullOrEmpty(rows("happy_hour").ToString()) Then Verificar_Insert_Geral("gw_produto_happy", rows("happy_hour").ToString(), "titulo")
                    ' This uses the same tax table as grupo_fiscal. When both fields hold the same
                    ' category, the second call finds the first copy and writes nothing.
                    If Not String.IsNullOrEmpty(rows("grupo_fiscal_nfe").ToString()) Then Verificar_Insert_Geral("gw_produto_imposto", rows("grupo_fiscal_nfe").ToString(), "categoria")
                    If Not String.IsNullOrEmpty(rows("codigo").ToString()) Then
                        ' These are keyed by the product code itself, so the linked multiple and
                        ' technical-sheet rows of the copied product follow it.
                        Verificar_Insert_Geral("gw_produto_mult", rows("codigo").ToString(), "codigo_principal")
                        Verificar_Insert_Geral("gw_estoque_fichatecnica", rows("codigo").ToString(), "codigo_produtomaster")
                    End If
                    If Not String.IsNullOrEmpty(rows("tabela_preco_ecommerce").ToString()) Then Verificar_Insert_Geral("gw_produto_tabela", rows("tabela_preco_ecommerce").ToString(), "titulo")
                    If Not String.IsNullOrEmpty(rows("plano2_compras").ToString()) Then Verificar_Insert_Geral("gw_planodespesa", rows("plano2_compras").ToString(), "plano2")
                    If Not String.IsNullOrEmpty(rows("plano2_vendas").ToString()) Then Verificar_Insert_Geral("gw_planoreceita", rows("plano2_vendas").ToString(), "plano2")
                    If Not String.IsNullOrEmpty(rows("und_venda").ToString()) Then Verificar_Insert_Geral("gw_estoque_unidade", rows("und_venda").ToString(), "unidade")
                    If Not String.IsNullOrEmpty(rows("grupo_markup").ToString()) Then Verificar_Insert_Geral("gw_produto_markup", rows("grupo_markup").ToString(), "titulo")
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
                End Try

            Next

        Catch ex As Exception
            GravaArquivoLog(columnsName & " " & rows(columnsName))
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWManutencao, True)
        End Try
    End Sub
    Sub NovaConsulta()
        ' An empty source clears the grid. The next Alterar reloads the products because RowCount
        ' is 0.
        gridProdutos.DataSource = ""
    End Sub
    Private Function VerificarProdutosDestino(ByVal idlojaVerificar As Integer, ByVal codProdVerificar As Integer) As Boolean

        ' A live row with the same code at the destination means the product is skipped. The skip
        ' is logged and marks the run as finished with errors.
        dataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto where idloja=" & idlojaVerificar & " and codigo=" & codProdVerificar & " and excluido = 0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        If dataTable.Rows.Count > 0 Then
            GravaArquivoLog("Produto com codigo " & codProdVerificar & " já existe na id " & idlojaVerificar & "!")
            log = 1
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnAlterar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterar.ItemClick
        Alterar()
    End Sub

    Private Sub btnCarregar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCarregar.ItemClick
        ' The source picker is validated first, so the reload uses the store the user just chose.
        ValidarEmpresaOrigem()
        CarregarProdutos()
    End Sub

    Private Sub frm_copia_produtos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.F5 Then
            Alterar()
        End If
        If e.KeyCode = Keys.F11 Then
            ' F11 reloads with the current idloja without validating the picker, unlike the load
            ' button.
            CarregarProdutos()
        End If
        If e.KeyCode = Keys.F3 Then
            NovaConsulta()
        End If
    End Sub

    Private Sub btnConsulta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConsulta.ItemClick
        NovaConsulta()
    End Sub
End Class
