' Reads a CSV of products into a grid, checks every row, and then writes each row for a chosen
' company into the product registry, along with the related groups, units, CFOP, NCM, print sector
' and purchase account plans. The constructor builds the grid columns and the company list. Shown
' clears the form, the file buttons load a new list as the grid's DataSource, and the import
' button validates, asks for confirmation, backs up the table and loops over the rows. Validation
' and import both read the grid's DataSource as a List(Of gw_produto). Both also use txtOcorrencia
' as their shared error log, and an empty log is what counts as success.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports GwOffice.Models
Imports GwCadastro
Public Class frm_importacao_produtos
    Public SetorImpressao As New cls_cadastro_setor_impressao


#Region "Metodos"
    ''' <summary>
    ''' InitializeComponent must run first because CriaGrid and CarregarEmpresas use designer
    ''' controls. Columns and companies are built once per form instance, not on each display.
    ''' </summary>
    Sub New()

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        CriaGrid()
        CarregarEmpresas()
    End Sub

    ''' <summary>
    ''' Each call adds one grid column bound by field name to a gw_produto property. These are the
    ''' same property names that ImportaProdutos and ValidacaoProdutos read, so a column's field
    ''' name must be renamed together with the property for its data to appear.
    ''' </summary>
    Sub CriaGrid()

        Try

            ' Only this first column passes a Count summary type; every later column passes Sum.
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_referencia", "Código Barras", FormatType.Numeric, True, True, "", True, True, True,
                                False, "", True, 0, False, True, False, True, False, True, False,
                                  False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "codigo", "Código", FormatType.Numeric, True, True, "", False, True, True,
                                  False, "", True, 0, True, False, False, False, True, True, False,
                                  False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao", "Descrição", FormatType.None, True, True, "", False, True, True,
                                  False, "", True, 0, True, False, False, False, True, True, False,
                                  False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "und_compra", "Und Compra", FormatType.None, True, True, "", False, True, True,
                                  False, "", True, 0, True, False, False, False, True, True, False,
                                  False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "fator_conversao", "Fator de Conversão", FormatType.Numeric, True, True, "", False, True, True,
                                False, "", True, 0, True, False, False, False, True, True, False,
                                False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "und_venda", "Und de Venda", FormatType.None, True, True, "", False, True, True,
                                  False, "", True, 0, True, False, False, False, True, True, False,
                                  False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "preco_compra", "Preço de Compra", FormatType.Numeric, True, True, "{0:c2}", False, True, True,
                                  False, "", True, 0, True, False, False, False, True, True, False,
                                  False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "valor_venda", "Preço de Venda", FormatType.Numeric, True, True, "{0:c2}", False, True, True,
                                  False, "", True, 0, True, False, False, False, True, True, False,
                                  False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "grupo_fiscal", "Grupo Fiscal", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The nao_visualizar field is captioned "Estoque" here, and ImportaProdutos copies it
            ' into ProdutoDeEstoque.
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "nao_visualizar", "Estoque", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "cobrar_servico", "Cobrar Serviço", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "pizza", "Pizza", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "combo", "Combo", FormatType.None, True, True, "", False, True, True,
                                                          False, "", True, 0, True, False, False, False, True, True, False,
                                                          False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "montagem_titulo", "Desc. Pizza/Combo", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "tributo", "Tributo", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "alicota", "Aliquota", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "cfop", "Cfop", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "codigo_ncm", "Ncm", FormatType.None, True, True, "", False, True, True,
                                                          False, "", True, 0, True, False, False, False, True, True, False,
                                                          False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "codigo_cest", "Cest", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "origem_produto", "Origem Mercadoria", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "grupo", "Grupo", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "subgrupo", "SubGrupo", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "impressao", "Local Impressão", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "plano1_compras", "Plano1", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "plano2_compras", "Plano2", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "plano3_compras", "Plano3", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "plano4_compras", "Plano4", FormatType.None, True, True, "", False, True, True,
                                             False, "", True, 0, True, False, False, False, True, True, False,
                                             False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' No data is bound yet at construction, so widths follow the captions; AbreArquivoCvs
            ' repeats the fit once rows are loaded.
            grdViewProdutos.BestFitColumns()
        Catch ex As Exception
            ' A failure here is only logged, so the form can still open with fewer columns than
            ' listed above.
            funcoesLocais.GravaErros(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hide keeps the instance and its grid alive for a later Show. Shown is raised only on a
    ''' form's first display, so FormLoad's clearing does not run again when the form is reshown.
    ''' </summary>
    Sub Fechar()
        Hide()
    End Sub

    ''' <summary>
    ''' Runs from the Shown event, so the clearing and focus happen after the controls are visible.
    ''' </summary>
    Sub FormLoad()
        Try
            LimpaForm()
            btnArquivo.Select()
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the error log and unbinds the grid. An empty grid later makes ValidacaoProdutos stop
    ''' with "Nenhum produto na listagem!" until a file is loaded.
    ''' </summary>
    Sub LimpaForm()
        Try
            txtCaminhoArquivo.Text = ""
            txtOcorrencia.Text = ""
            grdControlProdutos.DataSource = Nothing
            grdViewProdutos.BestFitColumns()
            btnArquivo.Focus()


        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form before the dialog opens, so cancelling leaves an empty grid instead of the
    ''' previous file's rows.
    ''' </summary>
    Sub AbreArquivoCvs()
        Try
            LimpaForm()
            ofdFile.Filter = "Arquivo (.csv)|*.csv"
            ofdFile.FilterIndex = 1
            ' The two Check flags make the dialog itself refuse names that do not exist, so
            ' TrataArquivoCSV is only called with an existing file.
            ofdFile.CheckFileExists = True
            ofdFile.CheckPathExists = True
            ' RestoreDirectory puts the process's current directory back after the dialog, so
            ' relative paths used elsewhere are not shifted by the folder the user browsed to.
            ofdFile.RestoreDirectory = True
            Dim result As Windows.Forms.DialogResult = ofdFile.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then


                ' Whatever TrataArquivoCSV returns becomes the DataSource. ValidacaoProdutos and
                ' ImportaProdutos later assign it to a List(Of gw_produto), so another return type
                ' fails there inside their Try blocks.
                grdControlProdutos.DataSource = cadastro.Produtos.TrataArquivoCSV(ofdFile.FileName())
                grdViewProdutos.BestFitColumns()

            End If

        Catch ex As Exception
            ' Parse errors go to a message box rather than GravaErros, so the user sees why the
            ' file was rejected.
            Windows.Forms.MessageBox.Show(ex.Message, "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The order is company check, validation, confirmation, backup, then one save per row.
    ''' Stopping at any step before the backup leaves the database untouched.
    ''' </summary>
    Sub ImportaProdutos()
        Try
            Dim loja As Integer = 0
            If IsNumeric(cboEmpresa.EditValue) = True Then

                loja = cboEmpresa.EditValue
                ' This global company id is changed as a side effect, and later in this method it
                ' supplies IdLoja for the print-sector and unit records. It therefore matches loja
                ' for the rest of the import.
                Licenca.Cliente(0).DadosFiscais.IdLoja = cboEmpresa.EditValue
            Else
                ' A non-numeric EditValue, such as when no company is picked, ends the import
                ' before anything else runs.
                Windows.Forms.MessageBox.Show("Selecione uma empresa!", "GW", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim lista As New List(Of gw_produto)

            ' The date and time parts are joined zero-padded with no separators. The text labels the
            ' backup taken below.
            Dim pid As String = "Importacao de Planilha " & Date.Now.ToString("ddMMyyyyHHmmssfff", System.Globalization.CultureInfo.InvariantCulture)
            Dim x As Long = 0
            ' ValidacaoProdutos overwrites txtOcorrencia with its findings, so after a failed
            ' check the log lists every rejected row.
            If ValidacaoProdutos() = False Then
                Exit Sub
            End If
            If Windows.Forms.MessageBox.Show("Você confirma a importação dos produtos?", "Cydarel", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                Exit Sub

            End If
            ' The log is cleared again so that afterwards it holds only save errors from the loop
            ' below, which decide the final message.
            txtOcorrencia.Text = ""
            lista = grdControlProdutos.DataSource
            ' Disabling the form blocks clicks while DoEvents pumps messages during the loop. This
            ' keeps a second import from starting and the grid from being reloaded mid-run; the
            ' caption doubles as the progress display.
            Me.Enabled = False
            Me.Text = "Realizando backup gw_produto"
            My.Application.DoEvents()
            ' The backup runs before any row is written. If it throws, the outer Catch re-enables
            ' the form and no product is saved.
            utilitarios.BackupIndividualTabela("gw_produto", pid)
            ' Each row has its own Try, so a failing row appends its message and the loop moves
            ' on. Rows already saved stay saved; nothing is rolled back.
            For Each linha As gw_produto In lista
                Try

                    x = x + 1
                    ' With 10 rows, the third shows "Item 3 de 10 Produto: " followed by its
                    ' description.
                    Me.Text = "Item " & x & " de " & lista.Count & " Produto: " & linha.descricao & ""
                    My.Application.DoEvents()

                    ' The cadastro.Produtos objects are shared and reused for every row. Each
                    ' property below is assigned on every pass, so no value from the previous row
                    ' reaches GravarProduto.
                    With cadastro.Produtos.DadosGerais
                        .CodigoDeReferencia = linha.codigo_referencia
                        .CodigoProduto = linha.codigo
                        .DescricaoProduto = linha.descricao
                        .UnidadeCompra = linha.und_compra
                        .Fator = linha.fator_conversao
                        .UnidadeVenda = linha.und_venda
                        .PrecoCompra = linha.preco_compra
                        .PrecoVenda = linha.valor_venda
                        .ProdutoDeEstoque = linha.nao_visualizar
                        .CobrarServico = linha.cobrar_servico
                        .Pizza = linha.pizza
                        .Combo = linha.combo
                        .GrupoMontagem = linha.montagem_titulo
                        .Grupo = linha.grupo
                        .SubGrupo = linha.subgrupo
                        .LocalImpressao = linha.impressao
                        .PlanoContaCompra1 = linha.plano1_compras
                        .PlanoContaCompra2 = linha.plano2_compras
                        .PlanoContaCompra3 = linha.plano3_compras
                        .PlanoContaCompra4 = linha.plano4_compras

                    End With
                    With cadastro.Produtos.DadosFiscal
                        .GrupoFiscalSatNfce = linha.grupo_fiscal
                        .CfopVenda = linha.cfop
                        .CodigoNcm = linha.codigo_ncm
                        .CodigoCest = linha.codigo_cest
                        .OrigemMercadoria = linha.origem_produto
                        .EcfTributo = linha.tributo
                        .EcfAliquota = linha.alicota
                    End With


                    ' The product is saved before its auxiliary records. If this call throws, the
                    ' group, unit, CFOP, NCM and plan records for that row are skipped.
                    cadastro.Produtos.GravarProduto(True, loja)

                    ' Group and subgroup are saved for the selected company on every row;
                    ' validation has already required both to be non-empty.
                    With cadastro.Produtos.GrupoSubgrupo
                        .Grupo = linha.grupo
                        .Subgrupo = linha.subgrupo
                        .Gravar(loja)
                    End With


                    ' A print sector is registered only when the row names one. It is saved under
                    ' the fixed operator 9999 "USUARIO MASTER", which every auxiliary write in
                    ' this loop uses.
                    If String.IsNullOrEmpty(linha.impressao) = False Then

                        With cadastro.Produtos.SetorImpressao

                            .IdLoja = Licenca.Cliente(0).DadosFiscais.IdLoja
                            .Descricao = linha.impressao
                            .codigoOperador = 9999
                            .Nomecompleto = "USUARIO MASTER"
                            .PerfilEditar = True
                            .PerfilGravar = True
                            .IdSetorImpressao = 0
                            .Gravar(False)
                        End With
                    End If

                    ' Sale and purchase units share one UnidadeCadastro object and are registered
                    ' one after the other. When both hold "UN", GravarUnidade receives "UN" twice.
                    If String.IsNullOrEmpty(linha.und_venda) = False Then

                        With cadastro.Produtos.UnidadeCadastro
                            .IdLoja = Licenca.Cliente(0).DadosFiscais.IdLoja
                            .CodigoOperador = 9999
                            .NomeOperador = "USUARIO MASTER"
                            .Unidade = linha.und_venda
                            .GravarUnidade()
                        End With

                    End If
                    If String.IsNullOrEmpty(linha.und_compra) = False Then
                        With cadastro.Produtos.UnidadeCadastro
                            .IdLoja = Licenca.Cliente(0).DadosFiscais.IdLoja
                            .CodigoOperador = 9999
                            .NomeOperador = "USUARIO MASTER"
                            .Unidade = linha.und_compra
                            .GravarUnidade()
                        End With
                    End If
                    ' Blank or non-numeric CFOP text skips the CFOP record, while the product
                    ' itself already received the raw value through DadosFiscal.
                    If IsNumeric(linha.cfop) = True Then
                        With cadastro.Produtos.Cfop
                            .CodigoOperadorLogado = 9999
                            .NomeOperadorLogado = "USUARIO MASTER"
                            .CodigoCfop = linha.cfop
                            .GravarCfop()

                        End With
                    End If

                    If IsNumeric(linha.codigo_ncm) = True Then
                        With cadastro.Produtos.Ncm
                            .CodigoNcm = linha.codigo_ncm
                            .CodigoOperadorLogado = 9999
                            .NomeOperadorLogado = "USUARIO MASTER"
                            ' CodigoCest is reset before each NCM save, so a CEST from an earlier
                            ' row is not attached when this row's CEST is blank or non-numeric.
                            .CodigoCest = ""
                            .Manual = False
                            If IsNumeric(linha.codigo_cest) = True Then
                                .CodigoCest = linha.codigo_cest
                            End If

                            .Gravar()

                        End With

                    End If

                    ' Account plans are written only when levels 1 and 2 are both filled; levels 3
                    ' and 4 are passed as they are, empty or not.
                    If String.IsNullOrEmpty(linha.plano1_compras) = False And String.IsNullOrEmpty(linha.plano2_compras) = False Then
                        ' The plan object is created on first need and then kept on
                        ' cadastro.Produtos for every later row.
                        If IsNothing(cadastro.Produtos.PlanoVersaoAntiga) Then

                            cadastro.Produtos.PlanoVersaoAntiga = New GwCadastro.cls_plano_conta()
                        End If

                        cadastro.Produtos.PlanoVersaoAntiga.Gravar(linha.plano1_compras, linha.plano2_compras, linha.plano3_compras, linha.plano4_compras, GwEnum.Enuns.SetorFinanceiro.Compra, 9999, "USUARIO MASTER", 0)

                    End If
                Catch ex As Exception
                    ' Each failure adds its exception message plus a blank line, so the log
                    ' separates one row's error from the next.
                    txtOcorrencia.Text = txtOcorrencia.Text & ex.Message & vbCrLf & vbCrLf
                End Try

            Next
            ' Re-enabled before the message box so the user can read txtOcorrencia afterwards.
            Me.Enabled = True

            If String.IsNullOrEmpty(txtOcorrencia.Text) = False Then
                Windows.Forms.MessageBox.Show("Operação concluída com erros!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            Else
                Windows.Forms.MessageBox.Show("Operação concluída com sucesso!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            ' Covers failures after the form was disabled, such as a failing backup or an
            ' unexpected DataSource type, so the form does not stay locked.
            Me.Enabled = True
            Windows.Forms.MessageBox.Show(ex.Message, "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try


    End Sub
    ''' <summary>
    ''' Writes the embedded "modelo" resource to Temp\modelo.xlsx under the startup folder and opens
    ''' it. Process.Start on a file path hands it to the program associated with that extension.
    ''' </summary>
    Sub BaixarModelo()
        Try
            Dim Bytes As Byte() = My.Resources.modelo



            ' If the previous copy is still open in another program, Delete throws and the message
            ' box reports it. WriteAllBytes also throws when the Temp folder does not exist,
            ' because it creates no directories.
            If System.IO.File.Exists(Application.StartupPath & "\Temp\modelo.xlsx") Then
                System.IO.File.Delete(Application.StartupPath & "\Temp\modelo.xlsx")
            End If

            System.IO.File.WriteAllBytes(Application.StartupPath & "\Temp\modelo.xlsx", Bytes)

            System.Diagnostics.Process.Start(Application.StartupPath & "\Temp\modelo.xlsx")
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The license data is loaded before the company list is read. This method has no Try, so a
    ''' failure here propagates out of the constructor.
    ''' </summary>
    Sub CarregarEmpresas()
        Licenca.ObterDadosLicenca()
        cboEmpresa.Properties.DataSource = Licenca.ListagemEmpresas()
        ' ValueMember makes the combo's EditValue the company's idloja, which ImportaProdutos
        ' checks with IsNumeric and uses as loja.
        cboEmpresa.Properties.ValueMember = "idloja"
        cboEmpresa.Properties.DisplayMember = "fantasia"


        cboEmpresa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        cboEmpresa.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        ' Autocomplete searches the list column at index 1, so this depends on the column order
        ' that ListagemEmpresas returns.
        cboEmpresa.Properties.AutoSearchColumnIndex = 1
    End Sub

    ''' <summary>
    ''' Checks every row and collects all problems in txtOcorrencia instead of stopping at the first
    ''' one. It returns True only when no row produced a message, and False on an empty grid or any
    ''' exception.
    ''' </summary>
    Function ValidacaoProdutos() As Boolean
        Try
            Dim listaProdutos As New List(Of gw_produto)
            ' RowCount comes from the view, so an unloaded or cleared grid stops here before the
            ' DataSource is read.
            If grdViewProdutos.RowCount <= 0 Then
                Windows.Forms.MessageBox.Show("Nenhum produto na listagem!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Return False
            End If
            txtOcorrencia.Text = ""
            listaProdutos = grdControlProdutos.DataSource
            For Each produto In listaProdutos
                ' Messages name the product by description, so a row that fails both the code and
                ' description checks shows an empty name here.
                If produto.codigo <= 0 Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " sem o código do produto" & vbCrLf & vbCrLf
                End If

                If String.IsNullOrEmpty(produto.descricao) = True Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto Código:" & produto.codigo & " sem a descrição" & vbCrLf & vbCrLf
                End If

                If String.IsNullOrEmpty(produto.grupo) = True Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " sem o grupo" & vbCrLf & vbCrLf
                End If
                If String.IsNullOrEmpty(produto.subgrupo) = True Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " sem o subgrupo" & vbCrLf & vbCrLf
                End If
                ' Zero prices pass; only negative sale or purchase prices are rejected.
                If produto.valor_venda < 0 Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " valor venda inválido!" & vbCrLf & vbCrLf

                End If
                If produto.preco_compra < 0 Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " preço de compra inválido!" & vbCrLf & vbCrLf

                End If

                ' The sale unit is mandatory, while the purchase unit below is checked only when
                ' present.
                If String.IsNullOrEmpty(produto.und_venda) = True Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " sem a unidade de venda" & vbCrLf & vbCrLf

                End If
                If String.IsNullOrEmpty(produto.und_venda) = False Then
                    ' Len counts characters: "UN" and "KG" pass, while "U" and "CX12" are
                    ' rejected.
                    If Len(produto.und_venda) <> 2 Then
                        txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " unidade de venda inválida!" & vbCrLf & vbCrLf

                    End If
                End If

                If String.IsNullOrEmpty(produto.und_compra) = False Then
                    If Len(produto.und_compra) <> 2 Then
                        txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " unidade de compra inválida!" & vbCrLf & vbCrLf

                    End If
                End If
                ' The factor must be positive, so 0.5 passes this check and the next one, which
                ' applies only above 1.
                If produto.fator_conversao <= 0 Then
                    txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " fator de conversão inválido!" & vbCrLf & vbCrLf

                End If
                ' A factor above 1 needs distinct units: 12 with "CX" to "UN" passes, while 12
                ' with "UN" to "UN" is rejected. A factor of exactly 1 allows equal units.
                If produto.fator_conversao > 1 Then
                    If produto.und_compra = produto.und_venda Then
                        txtOcorrencia.Text = txtOcorrencia.Text & "Produto: " & produto.descricao & " fator de conversão inválido!" & vbCrLf & vbCrLf
                    End If


                End If

            Next
            ' Any text in the log means at least one row failed, so ImportaProdutos stops before
            ' the confirmation prompt.
            If String.IsNullOrEmpty(txtOcorrencia.Text) = False Then
                Windows.Forms.MessageBox.Show("Este arquivo contem erros, verifique na ocorrência!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Return False
        End Try

    End Function


#End Region
#Region "Eventos"
    ''' <summary>
    ''' Clearing on Shown rather than Load runs it after the form is visible and its controls can
    ''' take focus.
    ''' </summary>
    Private Sub frm_importacao_produtos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        FormLoad()
    End Sub

    Private Sub btnArquivo_Click(sender As Object, e As EventArgs) Handles btnArquivo.Click
        AbreArquivoCvs()
    End Sub
    ''' <summary>
    ''' Two bar items share this handler, so both start the same import.
    ''' </summary>
    Private Sub btnImportar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportar.ItemClick, btnImportar_.ItemClick
        ImportaProdutos()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' Same action as btnArquivo, so the toolbar and the form button both open a new file and clear
    ''' the current list first.
    ''' </summary>
    Private Sub btnObterArquivo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnObterArquivo.ItemClick
        AbreArquivoCvs()

    End Sub

    Private Sub btnModelo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModelo.ItemClick
        BaixarModelo()
    End Sub

    Private Sub frm_importacao_produtos_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
#End Region
End Class
