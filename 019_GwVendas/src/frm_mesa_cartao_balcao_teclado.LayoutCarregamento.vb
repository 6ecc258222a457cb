' Sets up the keyboard-driven mesa/cartão/balcão sales form: it builds the product grid's columns,
' runs the startup sequence, switches the screen between selection modules and embeds the salon
' map. GridProdutosLayout2 builds the grid through repeated utilitarios.CriaColunaGridAtivo calls,
' with some columns added only when the parking setting or a mesa module is active. NovoFormLoad
' runs a fixed chain of setup calls, then starts the timers and puts focus on the input that
' matches vendasFuncoes.Abertura.ModuloSelecaoListagem. TrocaDeModuloSelecao and IncluiMapaSalao
' are also called on their own, and they share the lazily created form_mesa_cartao_botao_mapa and
' form_mapa_salao_teclado fields. The configuracao and licenca flags decide which columns, buttons
' and map appear.
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data
Imports CytaRio.ModuloSistema
Imports TorvaBex.ModuloCaixaSelecionado
Imports TorvaBex.FidelidadeForcar
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors

Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the product grid's column set, one CriaColunaGridAtivo call per column, in a fixed
    ''' sequence. Only the first call sets limparGrid = True, and it alone sets the group footer,
    ''' group panel and grouping-field options; the later calls leave those properties unset. Which
    ''' optional columns are added depends on configuracao and vendasFuncoes at the moment of the
    ''' call, so a later change to either has no effect until this method runs again.
    ''' </summary>
    Sub GridProdutosLayout2()
        ' Every column's line configuration uses these two values, except observacao_pedido, which
        ' sets font size 8 and no row height. Changing them here resizes all the other rows and
        ' cells together.
        Dim tamanhoLinha As Integer = 50
        Dim tamanhoFonte As Integer = 14

        'Condição para criar a coluna com a configuração do produto ativo.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .limparGrid = True,
            .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False,
            .exibirCampoAgrupamento = False,
            .nomeCampoTabela = "codigo_produto",
            .captionDaColuna = "Código",
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .permitirOrdenacaoDaColuna = False,
            .larguraFixa = False,
            .tamanhoMinimo = 50,
            .tamanhoMaximo = 100,
            .exibirRodape = False
        })

        'Condição para criar a coluna com a configuração da quantidade ativa.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "quantidade_texto",
            .captionDaColuna = "Qtd",
            .permitirOrdenacaoDaColuna = False,
            .tamanhoMinimo = 20,
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .tipoColuna = DevExpress.Utils.FormatType.None
        })

        'Condição para criar a coluna com a configuração da unidade de venda ativa.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "unidade_venda",
            .captionDaColuna = " ",
            .permitirOrdenacaoDaColuna = False,
            .tamanhoMinimo = 20,
            .tamanhoMaximo = 50,
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .tipoColuna = DevExpress.Utils.FormatType.None
        })

        'Condição para criar a coluna com a configuração da descrição do produto ativo.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "descricao_produto",
            .captionDaColuna = "Descricao",
            .permitirOrdenacaoDaColuna = False,
            .criaCampoMemo = True,
            .tamanhoMinimo = 100,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })


        ' Price column: numeric type with format "N2", so a value of 12.5 is shown with two
        ' decimals as 12.50, with the separators of the current culture. The header and cells are
        ' right-aligned so the decimals line up.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "valor_unitario",
            .captionDaColuna = "Preço",
            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .formatacaoDoCampo = "N2",
            .permitirOrdenacaoDaColuna = False
        })

        ' The subtotal, acrescimo, desconto, total, servico and total_com_servico columns repeat
        ' the numeric, right-aligned "N2" pattern of the price column, each bound to its own table
        ' field.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "subtotal",
            .captionDaColuna = "SubTotal",
            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .formatacaoDoCampo = "N2",
            .permitirOrdenacaoDaColuna = False
        })

        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "acrescimo",
            .captionDaColuna = "Acrescimo",
            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .formatacaoDoCampo = "N2",
            .permitirOrdenacaoDaColuna = False
        })

        ' Of the money columns, only desconto passes habilitaSomaDaColuna = False; the others
        ' leave that property at the value cls_configuracao_grid gives it by default.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "desconto",
            .captionDaColuna = "Desconto",
            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .permitirOrdenacaoDaColuna = False,
            .formatacaoDoCampo = "N2",
            .habilitaSomaDaColuna = False
        })

        ' The value is read from the bound "total" field as it is. Nothing in this method derives
        ' it from subtotal, acrescimo or desconto.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "total",
            .captionDaColuna = "Total",
            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .formatacaoDoCampo = "N2",
            .permitirOrdenacaoDaColuna = False
        })

        ' Service charge and the total including it are separate bound fields, shown side by side.
        ' The grid does not add one to the other.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "servico",
            .captionDaColuna = "Serviço",
            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .formatacaoDoCampo = "N2",
            .permitirOrdenacaoDaColuna = False
        })

        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "total_com_servico",
            .captionDaColuna = "Total c/ Serviço",
            .tipoColuna = DevExpress.Utils.FormatType.Numeric,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .formatacaoDoCampo = "N2",
            .permitirOrdenacaoDaColuna = False
        })

        ' Only the header alignment is set here (Near). The cell alignment is left to whatever
        ' cls_configuracao_grid_linha uses when none is given.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "setor_lancamento",
            .captionDaColuna = "Setor Lançamento",
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' Attendant name, centered in both header and cells like most of the text columns that
        ' follow.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "nome_atendente",
            .captionDaColuna = "Atendente",
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' The order timestamp column declares FormatType.Custom but passes no formatacaoDoCampo.
        ' Its tamanhoMinimo of 200 is the largest minimum width set in this method.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "datahora_pedido",
            .captionDaColuna = "Data",
            .tipoColuna = DevExpress.Utils.FormatType.Custom,
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            },
            .tamanhoMinimo = 200
        })

        ' Cash-register number column, centered, with no width limits of its own.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "numero_caixa",
            .captionDaColuna = "Nº Caixa",
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' The ticket/plate column exists only when parking is enabled in the general
        ' configuration. With the setting off, the field is never given a column at all, rather
        ' than a hidden one.
        If configuracao.Geral.EstacionamentoHabilitado Then
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .nomeCampoTabela = "estacionamento_ticket_placa",
                .captionDaColuna = "Ticket ou Placa",
                .permitirOrdenacaoDaColuna = False,
                .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
                },
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                    .tamanhoFonte = tamanhoFonte,
                    .alturaLinhas = tamanhoLinha
                }
            })
        End If

        ' Three print-related columns follow: the print location, the print status and the print
        ' log. Each is a plain centered text column with no format or width limits.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "local_impressao",
            .captionDaColuna = "Impressão",
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' Status of the item's printing, read from the "impressao" field.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "impressao",
            .captionDaColuna = "Status Impressão",
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' Print log text, read from the "impressao_log" field and shown centered like the status.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "impressao_log",
            .captionDaColuna = "Log Impressão",
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' This test reads vendasFuncoes.LancamentoDados.Modulo (a CytaRio.ModuloSistema value),
        ' not the Abertura.ModuloSelecaoListagem value that NovoFormLoad uses for focus. `Or`
        ' evaluates both comparisons, and the mesa and posição columns appear for either Mesa or
        ' MesaLancamento.
        If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.MesaLancamento Or vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Mesa Then

            ' The "mesa" field is captioned "Mesa / Cartão", so a single column covers both
            ' identifiers.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .nomeCampoTabela = "mesa",
                .captionDaColuna = "Mesa / Cartão",
                .permitirOrdenacaoDaColuna = False,
                .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
                },
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                    .tamanhoFonte = tamanhoFonte,
                    .alturaLinhas = tamanhoLinha
                }
            })

            ' Position column, added only in the same mesa modules as the column above.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .nomeCampoTabela = "posicao",
                .captionDaColuna = "Posição",
                .permitirOrdenacaoDaColuna = False,
                .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
                },
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                    .tamanhoFonte = tamanhoFonte,
                    .alturaLinhas = tamanhoLinha
                }
            })

        End If

        ' Customer-related columns follow, all centered and not sortable like the rest of the
        ' grid.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "nome_cliente",
            .captionDaColuna = "Cliente",
            .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' Full phone number column, read from the "telefone_completo" field.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
           .grdControl = grdControlProdutos,
           .grdView = grdViewProdutos,
           .nomeCampoTabela = "telefone_completo",
           .captionDaColuna = "Telefone",
           .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' Order number column, the last visible one added before the observation field.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
           .grdControl = grdControlProdutos,
           .grdView = grdViewProdutos,
           .nomeCampoTabela = "numero_pedido",
           .captionDaColuna = "Nº Pedido",
           .permitirOrdenacaoDaColuna = False,
            .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center
            },
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center,
                .tamanhoFonte = tamanhoFonte,
                .alturaLinhas = tamanhoLinha
            }
        })

        ' The observation field is added with colunaVisivel = False and a smaller bold font, and
        ' it passes destacarCampoLinhaAbaixo = True with posicaoLinhaAbaixo = 3. It is the only
        ' column that explicitly disables editing, search and summing, and it sets no row height.
        utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
            .grdControl = grdControlProdutos,
            .grdView = grdViewProdutos,
            .nomeCampoTabela = "observacao_pedido",
            .captionDaColuna = "Observação",
            .tipoColuna = DevExpress.Utils.FormatType.None,
            .habilitarEdicaoDados = False,
            .habilitarProcuraColuna = False,
            .habilitaSomaDaColuna = False,
            .permitirOrdenacaoDaColuna = False,
            .colunaVisivel = False,
            .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Default,
                .tamanhoFonte = 8,
                .estiloFonte = FontStyle.Bold
            },
            .destacarCampoLinhaAbaixo = True,
            .posicaoLinhaAbaixo = 3
       })

        ' Runs after the last CriaColunaGridAtivo call so that column widths are fitted with every
        ' column added above in place. This includes the conditional ones.
        grdViewProdutos.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Oculta o formulário.
    ''' </summary>
    Sub Fechar()
        ' Hide only sets the form invisible; the instance is not disposed, so its fields and
        ' controls keep their state for the next time it is shown.
        Try
            Me.Hide()
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral with True as the second argument, the same
            ' value used by every handler in this file except
            ' OcultaBtnTerminalLancamentoGerencial's.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Startup sequence for the form. The order matters: field drawing and map buttons come before
    ''' the module switch, the grid comes before defaults are loaded, and NovaVenda runs only after
    ''' the defaults.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            ' Caps each input box at its panel's current width minus 2 pixels and 48 pixels high;
            ' for example, a 300-pixel-wide panel gives a 298x48 limit. The widths are read once
            ' here, so a later panel resize does not update these limits.
            cmbObservacoes.MaximumSize = New Size(pnlObservacao.Width - 2, 48)
            txtQtd.MaximumSize = New Size(pnlQuantidade.Width - 2, 48)
            txtCodigoProduto.MaximumSize = New Size(pnlCodigoProduto.Width - 2, 48)

            DesenharCampos()    'Desenho os campos na tela
            BotaoMapaSalao()    'Cria os botões de mapas de salão
            ' TrocaDeModuloSelecao itself calls CriaGrid and OcultaCamposBaseLicencaConfiguracao,
            ' and in mesa modes BotaoMapaSalao. During load those steps therefore run again in the
            ' calls that follow.
            TrocaDeModuloSelecao()
            CriaGrid()      'Cria as configurações do Grid de Produtos
            IncluiMapaSalao()   'Consulta e exibe o mapa de salão
            OcultaCamposBaseLicencaConfiguracao()   'Não exibe campos que não estão configurados no sistema
            CarregaDadosPadroes()   'Traz os dados do sistema
            HoraSistema()           'Exibe a horário no sistema
            ' Begins a fresh sale once the defaults from CarregaDadosPadroes are in place.
            NovaVenda()
            OpcaoMaximizarSistema()
            ' Fits the footer layout at this point, before OcultaBtnTerminalLancamentoGerencial
            ' below hides or blanks some of its items.
            lcBaseRodape.BestFit()

            'Define que o Funcionamento diário da empresa já foi iniciado.
            chkBtnCaixa.Checked = True
            ' Called after Checked is set to True, so the footer button is passed in its checked
            ' state.
            AlteraImgemBotoesRodape(chkBtnCaixa)

            'Oculta o botão de Lançamento Gerencial quando o módulo não é utilizado no terminal
            OcultaBtnTerminalLancamentoGerencial()

            'Habilita o monitor de impressões para verificar a todo momento
            tmrChecagemSpool.Enabled = True

            'Habilita o contador do horário apra está sempre atual
            tmrHoraAtual.Enabled = True

            'Coloca o foco nos componentes do form de vendas.
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem

                ' Repeats the focus step that TrocaDeModuloSelecao already did, now after all
                ' remaining setup has run. A module value not listed here leaves focus where it
                ' is.
                Case TorvaBex.ModuloCaixaSelecionado.Produto
                    txtCodigoProduto.Select()

                ' Both mesa modules put focus on the table box; only the product module goes to
                ' the product code.
                Case TorvaBex.ModuloCaixaSelecionado.MesaLancamento
                    txtMesa.Select()

                Case TorvaBex.ModuloCaixaSelecionado.Mesa
                    txtMesa.Select()

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts the footer for the terminal type: a launch-only terminal (TerminalLancamento) loses
    ''' the cash, report and control buttons, and a license in ModoGerencial loses the fiscal menu.
    ''' The two checks are independent, so both can apply.
    ''' </summary>
    Sub OcultaBtnTerminalLancamentoGerencial()
        Try
            If configuracao.Caixa.TerminalLancamento Then
                ' LayoutVisibility.Never hides each layout item whatever else later asks of its
                ' visibility through the normal flow.
                lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnVisualizarCupons.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnControleDePendura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnControleDeRepique.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnPagamentoRetirada.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnTrocoExtra.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnControlarSenha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnMenuFiscal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnZerarSenha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnZerarTerminal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnConfiraMapaSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnConsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnResumoMovimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnResumoComissoes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnResumoSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciResumoMesaCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnControleDeEspera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnAbrirGaveta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' Resumo and Fechamento are disabled and have their text cleared instead of being
                ' hidden, so their layout items stay visible and keep their space in the footer.
                lciChkBtnResumo.Enabled = False
                chkBtnResumo.Text = ""
                lcichkBtnTef.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                chkBtnFechamento.Text = ""

                lciChkFechamento.Enabled = False

            End If

            ' Reads only the first entry of licenca.Cliente. The fiscal menu is hidden in
            ' ModoGerencial even when the terminal is not launch-only.
            If licenca.Cliente.Item(0).Modulos.ModoGerencial Then
                lciBtnMenuFiscal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            ' This handler is the only one in the file that passes False as GravaErroGeral's
            ' second argument.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Re-applies the screen for the current selection module: it rebuilds the grid, hides fields
    ''' that do not apply, then either hides the map-button form (product mode) or rebuilds the map
    ''' buttons (mesa modes).
    ''' </summary>
    Sub TrocaDeModuloSelecao()
        Try

            ' Creates the map-button form on first use, so the Hide call in product mode always
            ' has an instance. Without this, Hide on Nothing would throw and the error would be
            ' logged instead.
            If IsNothing(form_mesa_cartao_botao_mapa) Then
                form_mesa_cartao_botao_mapa = New frm_mesa_cartao_botao_mapa
            End If

            ' The grid is rebuilt on every module switch so the mesa-specific columns follow the
            ' current module.
            CriaGrid()
            funcoesLocais.OcultaCamposFormTeclado()
            OcultaCamposBaseLicencaConfiguracao()

            'Coloca o foco nos componentes do form de vendas.
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem

                Case TorvaBex.ModuloCaixaSelecionado.Produto
                    txtCodigoProduto.Select()
                    form_mesa_cartao_botao_mapa.Hide()

                ' Both mesa modules share this branch: focus goes to the table box and
                ' BotaoMapaSalao rebuilds the map buttons.
                Case TorvaBex.ModuloCaixaSelecionado.MesaLancamento, TorvaBex.ModuloCaixaSelecionado.Mesa
                    txtMesa.Select()
                    BotaoMapaSalao()
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Embeds the salon map only when the license has at least one of the four mesa/cartão modules
    ''' and the cash configuration enables at least one of the two keyboard modules. Otherwise
    ''' pcMapaSalao is left as it is.
    ''' </summary>
    Sub IncluiMapaSalao()
        Try


            ' `Or` does not short-circuit, so all four license flags are read, each through
            ' licenca.Cliente.Item(0).
            If licenca.Cliente.Item(0).Modulos.Mesa Or
                  licenca.Cliente.Item(0).Modulos.MesaLancamento Or
                  licenca.Cliente.Item(0).Modulos.Cartao Or
                  licenca.Cliente.Item(0).Modulos.CartaoLancamento Then

                If configuracao.Caixa.ModuloCartaoTeclado Or configuracao.Caixa.ModuloMesaTeclado Then
                    ' Clearing the panel first means repeated calls hold at most one map form
                    ' rather than stacking copies. Controls.Clear removes the children without
                    ' disposing them, and the same form instance is re-added below.
                    pcMapaSalao.Controls.Clear()

                    ' The map form is created once and reused on every later call.
                    If IsNothing(form_mapa_salao_teclado) Then
                        form_mapa_salao_teclado = New frm_mapa_salao
                    End If

                    ' A Form must have TopLevel = False before it can be added to another
                    ' control's Controls collection; adding it while still top-level raises an
                    ' exception. Dock Fill and the copied BackColor make it fill and blend with
                    ' the panel.
                    form_mapa_salao_teclado.TopLevel = False
                    form_mapa_salao_teclado.Dock = DockStyle.Fill
                    form_mapa_salao_teclado.BackColor = pcMapaSalao.BackColor
                    pcMapaSalao.Controls.Add(form_mapa_salao_teclado)
                    ' Show is still needed after Add, because the child form is not visible until
                    ' it is shown.
                    form_mapa_salao_teclado.Show()
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub OpcaoMaximizarSistema()
        Try
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


End Class
