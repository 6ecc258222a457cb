' Sets up and drives the partial-payment form. CriaGrid defines the columns of four DevExpress
' grids: products, payments, paid clients and paid products. It also adds the columns of the
' in-memory table dtPagamentoLancados, builds the payment-method lookup and the people-count
' editor, and attaches the text-field handlers. NovoFormLoad loads the payment methods, resets the
' screen through NovoPagamento and focuses the table field. NovoPagamento and Fechar both go
' through LiberaUsoMesa, which releases the table number typed in gwTxtMesa and empties
' dtPagamentoLancados, so that text must still hold the old number when they call it.
' CarregarDados fetches the payments already posted for the current order and store into Dados,
' then reloads the paid-client and paid-product grids.
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_pagamento_parcial
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Creates every grid column through utilitarios.CriaColunaGridAtivo, one cls_configuracao_grid
    ''' per column, grid by grid. In each grid block only the first call passes limparGrid = True
    ''' and every later call passes False, so a new column for a grid belongs after that block's
    ''' first call. nomeCampoTabela is the name later used to look a column up: the ColumnEdit
    ''' assignment near the end reads Columns("qtdConsumo") by exactly that string.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            ' Products grid. The hidden id column opens the block and is the only products column
            ' that sets mostrarPainelDeAgrupamento. It and the next two columns pass the same row
            ' configuration (alturaLinhas 2, tamanhoFonte 12); the remaining products columns pass
            ' none.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = True,
                                            .nomeCampoTabela = "id",
                                            .captionDaColuna = "id",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = False,
                                            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.True,
                                            .habilitarFiltroNaGrid = True,
                                            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha _
                                                                      With {.alturaLinhas = 2,
                                                                      .tamanhoFonte = 12}
                                            })

            ' The description column is the only one after id in this grid that leaves
            ' criaCampoMemo unset. It is also the only one besides id that carries the row
            ' configuration without being numeric.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "descricao_produto",
                                            .captionDaColuna = "Descrição",
                                            .tipoColuna = DevExpress.Utils.FormatType.None,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha _
                                                                      With {.alturaLinhas = 2,
                                                                      .tamanhoFonte = 12}
                                            })
            ' From this quantity column to the last products column, every call sets criaCampoMemo
            ' = True. Here and in the next two calls colunaVisivel is left unset, so their
            ' visibility is whatever default the helper applies. That differs from the columns
            ' further down, which set it to False explicitly.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "quantidade",
                                            .captionDaColuna = "Qtd Vendida",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha _
                                                                      With {.alturaLinhas = 2,
                                                                      .tamanhoFonte = 12}
                                            })
            ' "{0:c2}" is the .NET currency format with two decimals in the current culture. For
            ' example, 12.5 is shown as 12.50 with the culture's currency symbol and separators.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "valor_restante",
                                            .captionDaColuna = "Valor Restante",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True
                                            })
            ' The field name here is qtdConsumo, while the paid-products grid uses qtd_consumo for
            ' its people column. The cboQtd editor is attached later by this exact name, so
            ' renaming the field here means changing that lookup too.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "qtdConsumo",
                                            .captionDaColuna = "Qtd Pessoas",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True
                                            })
            ' From valor_unitario through tipo_produto every products column sets colunaVisivel =
            ' False. These values are created as columns of the grid but are not displayed,
            ' leaving description, quantity, remaining value and people count as the columns
            ' without that flag.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "valor_unitario",
                                            .captionDaColuna = "Valor Unitário",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            ' Subtotal, discount, surcharge, total, service and total-with-service all follow the
            ' same pattern: numeric, currency-formatted, read-only, not summed and hidden.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "subtotal",
                                            .captionDaColuna = "SubTotal",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "desconto",
                                            .captionDaColuna = "Desconto",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "acrescimo",
                                            .captionDaColuna = "Acrescimo",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "total",
                                            .captionDaColuna = "Total",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "servico",
                                            .captionDaColuna = "Serviço",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "total_com_servico",
                                            .captionDaColuna = "Total com Serviço",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutos,
                                            .grdControl = grdControlProdutos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "tipo_produto",
                                            .captionDaColuna = "Tipo",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = True,
                                            .criaCampoMemo = True,
                                            .colunaVisivel = False
                                            })
            ' CheckBoxRowSelect only takes effect while MultiSelect is True. Together these two
            ' lines put a check box on each product row so several rows can be ticked at once.
            grdViewProdutos.OptionsSelection.MultiSelect = True
            grdViewProdutos.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

            'CRIO GRID PAGAMENTO

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewPagamentos,
                                            .grdControl = grdControlPagamentos,
                                            .limparGrid = True,
                                            .nomeCampoTabela = "id",
                                            .captionDaColuna = "id",
                                            .tipoColuna = DevExpress.Utils.FormatType.None,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = False,
                                            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False,
                                            .habilitarFiltroNaGrid = True,
                                            .exibirRodape = True
                                            })
            ' Payments grid. Its hidden id column set exibirRodape = True and turned the grouping
            ' panel off. This description column is the visible label of each payment line.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewPagamentos,
                                            .grdControl = grdControlPagamentos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "descricao",
                                            .captionDaColuna = "Descrição",
                                            .tipoColuna = DevExpress.Utils.FormatType.None,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = True,
                                            .habilitarFiltroNaGrid = True
                                            })
            ' valor is the only column in the payments grid with habilitaSomaDaColuna = True, and
            ' it uses the same two-decimal currency format as the product values.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewPagamentos,
                                            .grdControl = grdControlPagamentos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "valor",
                                            .captionDaColuna = "Valor",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = True,
                                            .colunaVisivel = True,
                                            .habilitarFiltroNaGrid = True
                                            })
            ' Runs while no rows are bound yet, so the widths follow the captions. The payments
            ' grid is fitted once more at the end of CriaGrid.
            grdViewPagamentos.BestFitColumns()

            'CLIENTES PAGOS
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewClientesPagos,
                                            .grdControl = grdControlClientesPagos,
                                            .limparGrid = True,
                                            .nomeCampoTabela = "numero_pedido",
                                            .captionDaColuna = "Nº Pedido",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = False,
                                            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False,
                                            .habilitarFiltroNaGrid = True,
                                            .exibirRodape = True
                                            })

            ' Paid-clients grid. Its numero_pedido column above opens the block hidden, with the
            ' footer on and grouping off; the name column is shown with no formatting.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewClientesPagos,
                                            .grdControl = grdControlClientesPagos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "nome",
                                            .captionDaColuna = "Nome",
                                            .tipoColuna = DevExpress.Utils.FormatType.None,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = True,
                                            .habilitarFiltroNaGrid = True
                                            })

            ' The bound field is valor_unitario, but the caption reads Total. This is the grid's
            ' only summed column, and HorzAlignment.Far right-aligns its values in a left-to-right
            ' layout.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewClientesPagos,
                                            .grdControl = grdControlClientesPagos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "valor_unitario",
                                            .captionDaColuna = "Total",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = True,
                                            .colunaVisivel = True,
                                            .habilitarFiltroNaGrid = True,
                                             .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With
                            {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}
                                            })
            ' Fits the paid-clients columns to their captions before any data is bound.
            grdViewClientesPagos.BestFitColumns()

            'grid produtos dos clientes que pagaram 
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutosPagos,
                                            .grdControl = grdControlProdutosPagos,
                                            .limparGrid = True,
                                            .nomeCampoTabela = "codigo_produto",
                                            .captionDaColuna = "Código",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = True,
                                            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False,
                                            .habilitarFiltroNaGrid = True,
                                            .exibirRodape = True
                                            })
            ' Paid-products grid. Only codigo_produto, descricao, qtd_consumo and unidade set
            ' colunaVisivel = True; valor_unitario and total below are hidden.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutosPagos,
                                            .grdControl = grdControlProdutosPagos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "descricao",
                                            .captionDaColuna = "Descrição",
                                            .tipoColuna = DevExpress.Utils.FormatType.None,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = True,
                                            .habilitarFiltroNaGrid = True
                                            })
            ' The field name is qtd_consumo, with an underscore, unlike the qtdConsumo field of
            ' the products grid above; each must match the data bound to its own grid.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutosPagos,
                                            .grdControl = grdControlProdutosPagos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "qtd_consumo",
                                            .captionDaColuna = "Qtd Pessoas",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = True,
                                            .habilitarFiltroNaGrid = True
                                            })
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutosPagos,
                                            .grdControl = grdControlProdutosPagos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "unidade",
                                            .captionDaColuna = "Und",
                                            .tipoColuna = DevExpress.Utils.FormatType.None,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = True,
                                            .habilitarFiltroNaGrid = True
                                            })
            ' Hidden, but still right-aligned through configuracaoFonteLinha, so it lines up if it
            ' is made visible.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutosPagos,
                                            .grdControl = grdControlProdutosPagos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "valor_unitario",
                                            .captionDaColuna = "Valor Unitário",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = False,
                                            .habilitarFiltroNaGrid = True,
                                            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}
                                            })

            ' The field total is captioned "Total Pago" and is hidden like valor_unitario, with
            ' the same right alignment.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid _
                                            With {.grdView = grdViewProdutosPagos,
                                            .grdControl = grdControlProdutosPagos,
                                            .limparGrid = False,
                                            .nomeCampoTabela = "total",
                                            .captionDaColuna = "Total Pago",
                                            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .habilitaSomaDaColuna = False,
                                            .colunaVisivel = False,
                                            .habilitarFiltroNaGrid = True,
                                             .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}
                                            })

            ' Fits the paid-products columns before data is bound.
            grdViewProdutosPagos.BestFitColumns()


            'cria grid de pagamentos na tela de confimação
            dtPagamentoLancados.Columns.Add("id", GetType(Integer))
            ' DataTable.Columns.Add throws when a column of the same name already exists. These
            ' lines therefore expect a table without these columns, and a second CriaGrid on the
            ' same instance would jump to the Catch here, skipping the lookup, editor and handler
            ' setup below. valor is Decimal, so amounts keep exact cents.
            dtPagamentoLancados.Columns.Add("idForma", GetType(Integer))
            dtPagamentoLancados.Columns.Add("descricao", GetType(String))
            dtPagamentoLancados.Columns.Add("tipo", GetType(String))
            dtPagamentoLancados.Columns.Add("valor", GetType(Decimal))

            ' Adds two display columns to the payment-method lookup. The calls differ in the
            ' second argument (True for descricao, False for tipo), and only descricao passes a
            ' non-empty fifth argument.
            funcoesLocais.CriaColunaLookEdit(cboPagamento, True, "descricao", "Descrição", "descricao", DevExpress.Utils.HorzAlignment.Default, "", DevExpress.Utils.FormatType.None, DevExpress.Data.ColumnSortOrder.None, True)
            funcoesLocais.CriaColunaLookEdit(cboPagamento, False, "tipo", "Tipo", "", DevExpress.Utils.HorzAlignment.Default, "", DevExpress.Utils.FormatType.None, DevExpress.Data.ColumnSortOrder.None, True)

            ' Fills the people-count editor with 22 entries: the Integers 0 and 1, then the
            ' strings "1/1" through "1/20", e.g. "1/4". The first two items are numbers and the
            ' rest are text, so the value delivered to the handlers depends on which entry is
            ' picked.
            cboQtd.Items.Add(0)
            cboQtd.Items.Add(1)
            For i As Integer = 1 To 20
                cboQtd.Items.Add("1/" & i)
            Next

            ' Columns("qtdConsumo") finds the column created above by field name. If that column
            ' were missing, the lookup would give Nothing and this assignment would throw into the
            ' Catch, leaving the handlers below unattached.
            grdViewProdutos.Columns("qtdConsumo").ColumnEdit = cboQtd
            ' AddHandler does not check for an existing subscription, so these lines are meant to
            ' run once per form instance; a repeat would fire each handler twice.
            AddHandler cboQtd.KeyPress, AddressOf qtdConsumo_KeyPress
            AddHandler cboQtd.EditValueChanged, AddressOf qtdConsumo_EditValueChanged
            ' Each gw text control exposes an inner editor txt, and the Click handlers are
            ' attached to that inner editor rather than to the outer control.
            AddHandler gwTxtMesa.txt.Click, AddressOf gwTxtMesa_Click
            AddHandler gwTxtNome.txt.Click, AddressOf gwTxtNome_Click
            AddHandler gwTxtValor.txt.Click, AddressOf gwTxtValor_Click
            AddHandler gwTxtQtdPessoas.txt.Click, AddressOf gwTxtQtdPessoas_Click
            ' The people-count field reacts to every text change as well as to clicks.
            AddHandler gwTxtQtdPessoas.txt.TextChanged, AddressOf gwTxtQtdPessoas_TextChanged

            ' Right-aligns the amount field and centres the people count.
            gwTxtValor.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            gwTxtQtdPessoas.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            ' CharacterCasing.Upper converts letters typed into the name field to uppercase as
            ' they are entered.
            gwTxtNome.txt.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            ' Second fit of the payments grid, the last step of the setup.
            grdViewPagamentos.BestFitColumns()

        Catch ex As Exception
            ' Any exception stops the remaining setup steps at that point and is passed to
            ' GravaErroGeral with True.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Call order matters. CarregaFormasPagamento fills cboPagamento.Properties.DataSource before
    ''' NovoPagamento sets cboPagamento.ItemIndex = 0, so index 0 refers to the first loaded payment
    ''' method rather than to an empty list. The title, button layout and exclusion state are set
    ''' after the reset, and the table field gets focus last.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            CarregaFormasPagamento()
            CarregaTeclado()

            NovoPagamento()

            If vendasFuncoes.Abertura.ETelaTouch Then

            Else

            End If

            ' Space(4) prefixes the title with four blanks, giving "    Pagamento Parcial".
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Pagamento Parcial"

            ' Arranges the footer buttons from lcBaseRodape using espacoEsquerdo.
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
            HabilitaExclusao()
            ' Reapplies the right alignment of the amount field already set in CriaGrid.
            gwTxtValor.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            ' Focus goes to the table field after every other step, so nothing later takes it
            ' away.
            gwTxtMesa.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a cls_calculo_parcial from three inputs: the raw text of the table field (not checked
    ''' here), the store id of the first licence client, and the order number held in
    ''' vendasFuncoes.LancamentoDados. The result replaces Dados, and only then do the two paid-grid
    ''' loaders run. If the fetch throws, Dados keeps its previous value and neither loader runs.
    ''' </summary>
    Private Sub CarregarDados()

        Try
            Dim objPgTotal As New TorvaBex.cls_calculo_parcial
            objPgTotal.mesa = gwTxtMesa.txt.Text

            ' Cliente(0) is the first licence entry; an empty list throws and is logged by the
            ' Catch.
            objPgTotal.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            objPgTotal.numero_pedido = vendasFuncoes.LancamentoDados.NumeroPedido

            ' The assignment happens only after the fetch returns, so Dados is never left
            ' half-updated.
            Dados = objPgTotal.ObterPagamentosLancadosPorNumeroPedidoELoja()
            CarregaClientesPagos()
            CarregaProdutosClientePago()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaTeclado()
        Try
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets IdLoja on cadastro.FormasRecebimento before loading, because CarregaFormasRecebimento
    ''' receives only the PDV option and the store comes from that property. If the load throws,
    ''' cboPagamento keeps its previous data source.
    ''' </summary>
    Public Sub CarregaFormasPagamento()
        Try
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cboPagamento.Properties.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimento(GwCadastro.OpcaoFormasRecebimento.PDV)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen for a new partial payment. It stamps the terminal and operator on the
    ''' posting data, releases the previous table, re-enables the editable fields, clears texts,
    ''' totals and grid sources, reloads the paid grids, and hides the on-screen keyboard. It is
    ''' also the reset step used by NovoFormLoad.
    ''' </summary>
    Public Sub NovoPagamento()
        Try
            ' Copies the cash-register number from the licence, and the opening operator's code
            ' and full name, into vendasFuncoes.LancamentoDados each time a new payment starts.
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura

            ' LiberaUsoMesa reads gwTxtMesa.txt.Text, so it must run before the text is cleared a
            ' few lines below. With the order swapped, the previous table number would already be
            ' empty and that table would not be released.
            LiberaUsoMesa()
            ' False enables the name field, the people-count field and the products grid. The
            ' table field is enabled separately on the next line.
            BloquearCampos(False)

            gwTxtMesa.Enabled = True
            gwTxtMesa.txt.Text = ""
            gwTxtNome.txt.Text = ""
            gwTxtValor.txt.Text = ""
            gwTxtQtdPessoas.txt.Text = ""

            ' Index 0 selects the first payment method in the data source loaded by
            ' CarregaFormasPagamento.
            cboPagamento.ItemIndex = 0
            ' Totals are reset as comma-decimal text. Fechar reads lblTotalConsumo with IsNumeric
            ' and CDec and prompts only when the value is above zero, so closing right after this
            ' reset asks nothing.
            lblTotalConsumo.Text = "0,00"
            lblTotalVenda.Text = "0,00"
            lblTotalPago.Text = "0,00"
            ' All four grids are unbound before the paid-client and paid-product grids are
            ' reloaded below.
            grdControlPagamentos.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing
            grdControlProdutosPagos.DataSource = Nothing
            grdControlClientesPagos.DataSource = Nothing

            ' The paid-client and paid-product grids are reloaded immediately after being unbound,
            ' so those two grids do not stay empty after a reset.
            CarregaClientesPagos()

            CarregaProdutosClientePago()

            ' The IsNothing test comes first because the keyboard form may never have been
            ' created, and reading Visible on Nothing would throw.
            If Not IsNothing(form_teclado_alfa_804_222) Then
                If form_teclado_alfa_804_222.Visible Then form_teclado_alfa_804_222.Hide()
            End If
            gwTxtMesa.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Releases the table only when two guards pass: the text is numeric and its Integer value is
    ''' above zero. For example, "12" sets MesaCartao to 12 and calls MesaBloqueiaMesaCartao(False,
    ''' False, False), while "", "0" or "A1" skip the release. A numeric text beyond the Integer
    ''' range passes IsNumeric, but CInt then throws an OverflowException, which goes to the Catch
    ''' and also skips the Rows.Clear below.
    ''' </summary>
    Public Sub LiberaUsoMesa()
        Try
            If IsNumeric(gwTxtMesa.txt.Text) Then
                If CInt(gwTxtMesa.txt.Text) > 0 Then
                    vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtMesa.txt.Text)
                    vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
                End If
            End If

            ' Runs for any table text that reaches this line, numeric or not. It removes only the
            ' rows of dtPagamentoLancados; the columns added in CriaGrid stay.
            dtPagamentoLancados.Rows.Clear()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Confirms before leaving only when lblTotalConsumo parses as a number above zero. For
    ''' example, "0,00" or non-numeric text closes without asking. MessageBoxDefaultButton.Button2
    ''' makes No the default answer, and No returns before the table is released or the form hidden.
    ''' </summary>
    Public Sub Fechar()
        Try
            If IsNumeric(lblTotalConsumo.Text) Then
                If CDec(lblTotalConsumo.Text) > 0 Then
                    If MessageBox.Show("Existe um lançamento pendente, você deseja realmente sair?",
                       "Cydarel",
                       MessageBoxButtons.YesNo,
                       MessageBoxIcon.Question,
                       MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
                End If
            End If
            ' The table is released and the pending payment rows cleared only once leaving is
            ' confirmed or nothing is pending.
            LiberaUsoMesa()

            If Not IsNothing(form_teclado_alfa_804_222) Then
                If form_teclado_alfa_804_222.Visible Then form_teclado_alfa_804_222.Hide()
            End If

            ' Hide keeps the form instance alive, so its table, columns and attached handlers
            ' persist for the next time it is shown.
            Me.Hide()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' True disables, and False enables, the name field, the people-count field and the products
    ''' grid together. The table field is not touched here; NovoPagamento enables it separately.
    ''' </summary>
    Public Sub BloquearCampos(bloquear As Boolean)
        Try
            gwTxtNome.Enabled = Not bloquear
            gwTxtQtdPessoas.Enabled = Not bloquear
            grdControlProdutos.Enabled = Not bloquear
        Catch ex As Exception

        End Try
    End Sub

End Class
