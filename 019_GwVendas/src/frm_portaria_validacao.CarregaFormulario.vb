' Sets up the card-validation form at the gate: it defines the columns of two card grids, prepares
' the form when it opens, opens the client registration form filled with the current client, and
' fills the option lists. NovoFormLoad runs the setup in a fixed order: it shows the layout items
' that configuration allows, scopes the shared cadastro objects to the licensed store, sets
' captions, then loads the keypad, the combos and the document options before calling
' NovaValidacao and focusing the card box. Several steps read the shared configuration.Geral
' flags, and the Mesa grid column and the Mesa layout item both follow PortariaVincularMesa. Every
' method wraps its body in Try/Catch and passes any exception to funcoesLocais.GravaErroGeral with
' True, so a failure stops only the rest of that method.
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports GwCadastro
Imports GwEnum.GwVendas
Imports GwLicenca
Imports CytaRio
Imports TorvaBex
Imports TorvaBex.Cadastros.Cartoes
Imports TorvaBex.Cadastros.Clientes.Fidelidade.Pontuacao
Imports System.Runtime.Remoting

Partial Public Class frm_portaria_validacao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the columns of grdViewCartoes and then grdViewCartoesBaixados, with one
    ''' utilitarios.CriaColunaGridAtivo call per column in display order. In each grid only the
    ''' first call passes limparGrid True and every later call passes False, so that call must stay
    ''' first for its grid. Every column is read-only, unfiltered, unsortable and drawn in 12-point
    ''' rows. Apart from each grid's first column, all columns allow the search panel.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            ' The card-number column carries the grid's only summary, a Count shown in the footer
            ' with group footers hidden, so the footer shows the number of loaded cards. For
            ' example, 7 rows give 7, whatever the card numbers are.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = True,
                                            .nomeCampoTabela = "numero_cartao", .captionDaColuna = "Cartão",
                                            .tipoColuna = FormatType.Numeric, .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                            .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = True,
                                            .visualizacaoGrupo = GroupFooterShowMode.Hidden, .exibirRodape = True, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The table column is visible only when PortariaVincularMesa is on. OcultarCampos uses
            ' the same flag to show the table input and the table-map button, so the grid and the
            ' inputs stay in step.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "mesa_vinculacao", .captionDaColuna = "Mesa",
                                            .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False, .colunaVisivel = configuracao.Geral.PortariaVincularMesa,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' Name, DDD, phone, document, email and the validation and block details all share the
            ' same settings, and they differ only by field, caption and format type.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "nome_completo", .captionDaColuna = "Nome",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "ddd", .captionDaColuna = "DDD",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "telefone", .captionDaColuna = "Telefone",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The field is cpf but the caption is generic because CarregaOpcaoDocumento lets the
            ' document be CPF, RG or passport.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "cpf", .captionDaColuna = "Documento",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "email", .captionDaColuna = "Email",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' A date-time column typed Custom. No formatacaoDoCampo is given here, so how it is
            ' displayed is left to CriaColunaGridAtivo.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "validado_datahora", .captionDaColuna = "Data Validação",
                                            .tipoColuna = FormatType.Custom, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "validado_nome_operador", .captionDaColuna = "Operador",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The block status and the block date, operator and reason come after the validation
            ' fields, so block details appear to the right of validation details.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "bloqueado", .captionDaColuna = "Bloqueado",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "bloqueado_datahora", .captionDaColuna = "Data Bloqueio",
                                            .tipoColuna = FormatType.Custom, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "bloqueado_nome_operador", .captionDaColuna = "Operador Bloqueio",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The reason column is also typed Custom without a format string, like the two date
            ' columns.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "bloqueio_motivo", .captionDaColuna = "Motivo",
                                            .tipoColuna = FormatType.Custom, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The client code comes late in this grid but third in the received-cards grid, so the
            ' two grids do not share a column order.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "codigo_cliente", .captionDaColuna = "Código Cliente",
                                            .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The limit column is the only one with a format string. "{0:c2}" shows the current
            ' culture's currency with two decimals, so 150.5 shows as "R$ 150,50" under pt-BR. The
            ' cells and the header are both right-aligned so the amounts line up under their
            ' caption.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoes,
                                            .grdControl = grdControlCartoes, .limparGrid = False,
                                            .nomeCampoTabela = "limite", .captionDaColuna = "Limite",
                                            .tipoColuna = FormatType.Numeric, .formatacaoDoCampo = "{0:c2}",
                                            .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12, .alinhamento = HorzAlignment.Far},
                                            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = HorzAlignment.Far}})

            ' These selection options are set only on grdViewCartoes, so the operator can tick
            ' several cards through the checkbox column. The received-cards grid keeps the
            ' DevExpress default of single-row selection.
            grdViewCartoes.OptionsSelection.MultiSelect = True
            grdViewCartoes.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect

            ' The second grid starts again with limparGrid True on its own first column. It also
            ' gets a Count footer on the card number, so each grid counts its own rows.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                                .grdControl = grdControlCartoesBaixados, .limparGrid = True,
                                                .nomeCampoTabela = "numero_cartao", .captionDaColuna = "Cartão",
                                                .tipoColuna = FormatType.Numeric, .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                                .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = True,
                                                .visualizacaoGrupo = GroupFooterShowMode.Hidden, .exibirRodape = True, .habilitarFiltroNaGrid = False,
                                                .larguraFixa = False, .permitirOrdenacaoDaColuna = False,
                                                .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' The same PortariaVincularMesa flag controls table visibility here, so both grids
            ' show or hide the table column together.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "mesa_vinculacao", .captionDaColuna = "Mesa",
                                            .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False, .colunaVisivel = configuracao.Geral.PortariaVincularMesa,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "codigo_cliente", .captionDaColuna = "Código Cliente",
                                            .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "nome_completo", .captionDaColuna = "Nome",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "ddd", .captionDaColuna = "DDD",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "telefone", .captionDaColuna = "Telefone",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                            .habilitarFiltroNaGrid = False, .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "cpf", .captionDaColuna = "Documento",
                                            .tipoColuna = FormatType.None, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' Operator name and reception time for received cards, read from the baixa_ fields,
            ' not the validado_ or bloqueado_ fields used by the first grid.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "baixa_nome_operador", .captionDaColuna = "Nome Operador",
                                            .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewCartoesBaixados,
                                            .grdControl = grdControlCartoesBaixados, .limparGrid = False,
                                            .nomeCampoTabela = "baixa_datahora", .captionDaColuna = "Recebido",
                                            .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False,
                                            .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .habilitarFiltroNaGrid = False,
                                            .larguraFixa = False, .permitirPainelDeBusca = DefaultBoolean.True,
                                            .permitirOrdenacaoDaColuna = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            ' Only the received-cards grid is best-fitted, and only once, against whatever rows it
            ' holds at this moment. The first grid keeps the widths CriaColunaGridAtivo gives it.
            grdViewCartoesBaixados.BestFitColumns()
        Catch ex As Exception
            ' An exception in any column call skips every later column in both grids and the best
            ' fit. Columns already created stay.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the opening sequence. Layout items are made visible before the footer buttons are
    ''' centred, and combos and document options are loaded before NovaValidacao runs. The card text
    ''' box gets focus last.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            ' Runs first so the layout items enabled by configuration are already visible when
            ' later steps arrange the form.
            OcultarCampos()
            ' Both shared cadastro objects get the store id of the first licensed client entry, so
            ' product and client lookups made through them are scoped to the same store. CInt
            ' throws if the value cannot be converted, and the Catch then skips the rest of the
            ' opening sequence.
            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            ' Always opens on the first tab page, whichever page was selected when the form was
            ' last used.
            Me.TabbedControlGroup1.SelectedTabPageIndex = 0
            ' Space(4) adds four leading spaces before the title text.
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Portaria Validação"
            ' Only the captions change: an asterisk marks DDD and phone as required when
            ' PortariaNaoObrigarTelefone is off. This method does no checking of the fields
            ' itself.
            If configuracao.Geral.PortariaNaoObrigarTelefone Then
                lciTxtDdd.Text = "Ddd"
                lcitxtTelefone.Text = "Telefone"
            Else
                lciTxtDdd.Text = "Ddd*"
                lcitxtTelefone.Text = "Telefone*"
            End If
            ' The keypad panel is loaded before the combos. Its layout item is shown only on touch
            ' screens, see IncluiTeclado.
            IncluiTeclado()
            CarregarCombos()
            ' Centres the footer menu buttons using lcBaseRodape and espacoEsquerdo, after
            ' OcultarCampos has changed item visibility.
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
            ' Document options are rebuilt on every load, so a configuration change takes effect
            ' the next time the form opens.
            CarregaOpcaoDocumento()
            utilitarios.FocaFormulario(Me)
            ' NovaValidacao is called only after the combos and document options exist. Whatever
            ' state it sets up can rely on them being filled.
            NovaValidacao()
            ' Focus moves to the card box after FocaFormulario has activated the form, so the
            ' operator can type or scan a card at once.
            gwTxtCartao.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client registration form for the client loaded in cadastro.Cliente, filled with
    ''' that client's active address and data. A client code of 0 or less shows an error box
    ''' instead. The form instance is created once, kept in form_cadastro_cliente and reused on
    ''' later calls, so every field it relies on is set again each time.
    ''' </summary>
    Public Sub AbrirCadastroEndereco()
        Try
            ' Lazy creation: the first call builds the form, and later calls reuse the same object
            ' with whatever state it was left in.
            If IsNothing(form_cadastro_cliente) Then form_cadastro_cliente = New frm_cadastro_cliente
            If cadastro.Cliente.CodigoCliente > 0 Then
                ' The code is reset to 0 before the client is loaded. It is set back only after a
                ' successful load, so a failed load cannot leave the previous client's code in the
                ' reused form.
                form_cadastro_cliente.codigoCliente = 0
                ' DDD and phone come from this form's inputs, not from the loaded client, so the
                ' typed values are what the registration form shows.
                form_cadastro_cliente.txtDdd.Text = gwTxtDdd.txt.Text
                form_cadastro_cliente.txtTelefone.Text = gwTxtTelefone.txt.Text
                ' Both flags are set before ShowDialog so the registration form opens in add mode
                ' for the gate. Their effect lives in frm_cadastro_cliente.
                form_cadastro_cliente.adicaoCliente = True
                form_cadastro_cliente.adicaoClientePortaria = True
                ' The client is loaded by code from cadastro.Cliente.CodigoCliente. If the load
                ' returns False, nothing is shown and no message appears, and the method goes
                ' straight to refocusing this form.
                If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) = True Then
                    form_cadastro_cliente.txtCep.Text = cadastro.Cliente.EnderecoAtivoCep
                    form_cadastro_cliente.txtEndereco.Text = cadastro.Cliente.EnderecoAtivoEndereco
                    form_cadastro_cliente.txtNumero.Text = cadastro.Cliente.EnderecoAtivoNumero
                    form_cadastro_cliente.txtComplemento.Text = cadastro.Cliente.EnderecoAtivoComplemento
                    form_cadastro_cliente.txtBairro.Text = cadastro.Cliente.EnderecoAtivoBairro
                    form_cadastro_cliente.txtCidade.Text = cadastro.Cliente.EnderecoAtivoCidade
                    ' The delivery fee goes through FormataMoedaBrasil with two decimals, so the
                    ' field gets formatted currency text, not the raw number.
                    form_cadastro_cliente.txtTaxa.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.ValorTaxaEntrega, True, 2)
                    form_cadastro_cliente.lblLatitude.Text = cadastro.Cliente.EnderecoAtivoLatitude
                    form_cadastro_cliente.lblLongitude.Text = cadastro.Cliente.EnderecoAtivoLongitude
                    form_cadastro_cliente.txtNome.Text = cadastro.Cliente.NomeCompleto
                    ' CpfCnpj is converted with ToString, so it shows in whatever form that value
                    ' renders, not as a masked document.
                    form_cadastro_cliente.txtCpf.Text = cadastro.Cliente.CpfCnpj.ToString
                    form_cadastro_cliente.chkFidelidadeAtivo.Checked = cadastro.Cliente.ClienteFidelidade
                    form_cadastro_cliente.codigoCliente = cadastro.Cliente.CodigoCliente
                    ' Modal: execution waits here until the registration form closes, and only
                    ' then is this form refocused.
                    form_cadastro_cliente.ShowDialog()
                End If
            Else
                ' Shown only when no client code is loaded. The form is not created for display in
                ' that case.
                MessageBox.Show("Cliente não informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Runs on every path that does not throw, including after the error message, so focus
            ' returns to this form.
            utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Only switches items to Always and never hides anything. A flag that is off leaves the item
    ''' with its designer visibility, and calling this again has no extra effect.
    ''' </summary>
    Private Sub OcultarCampos()
        Try
            If configuracao.Geral.PortariaSemGerarCartao Then
                ' The limit input is shown only when cards are not generated at the gate.
                lciLimite.Visibility = LayoutVisibility.Always
            End If
            If configuracao.Geral.PortariaVincularMesa Then
                ' The table input and the table-map button are shown together under the same flag
                ' as the Mesa grid columns.
                lciTxtMesa.Visibility = LayoutVisibility.Always
                lcibtnMapaMesas.Visibility = LayoutVisibility.Always
            End If
            If configuracao.Geral.PortariaVincularDependente Then
                lciBtnVincularDependente.Visibility = LayoutVisibility.Always
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' The keypad panel is always loaded into pcTeclado for the PORTARIA_VALIDACAO_CARTAO sector.
    ''' Only its layout item's visibility depends on ETelaTouch, so on non-touch screens the keypad
    ''' exists but is hidden.
    ''' </summary>
    Public Sub IncluiTeclado()
        Try
            funcoesLocais.Teclado.CarregaTecladoPanel(Me.pcTeclado, SetorTecladoDigitado.PORTARIA_VALIDACAO_CARTAO, False)
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciTeclado.Visibility = LayoutVisibility.Always
            Else
                lciTeclado.Visibility = LayoutVisibility.Never
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the document-type combo from scratch. Clearing first keeps repeated calls from
    ''' adding duplicate entries.
    ''' </summary>
    Public Sub CarregaOpcaoDocumento()
        Try
            gwCboDocumento.cbo.Properties.Items.Clear()
            ' When a document is required, the list holds only the configured default type, so the
            ' operator cannot pick another. A value other than CPF, RG or PASSAPORTE matches no
            ' Case, which leaves the list empty and the text unchanged.
            If configuracao.Geral.PortariaObrigatorioDocumento Then
                Select Case configuracao.Geral.PortariaDocumentoPadrao
                    Case "CPF"
                        gwCboDocumento.cbo.Properties.Items.Add("CPF")
                        gwCboDocumento.cbo.Text = "CPF"
                    Case "RG"
                        gwCboDocumento.cbo.Properties.Items.Add("RG")
                        gwCboDocumento.cbo.Text = "RG"
                    Case "PASSAPORTE"
                        gwCboDocumento.cbo.Properties.Items.Add("PASSAPORTE")
                        gwCboDocumento.cbo.Text = "PASSAPORTE"
                End Select
            Else
                ' When a document is optional, all three types are offered and CPF is preselected.
                gwCboDocumento.cbo.Properties.Items.Add("CPF")
                gwCboDocumento.cbo.Properties.Items.Add("RG")
                gwCboDocumento.cbo.Properties.Items.Add("PASSAPORTE")
                gwCboDocumento.cbo.Text = "CPF"
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the sex and "where did you hear of us" combos from cls_clientes lists scoped to the
    ''' licensed store. Each combo is cleared first, so reloading does not duplicate items.
    ''' </summary>
    Public Sub CarregarCombos()
        Try
            ' A separate cls_clientes instance is used, not the shared cadastro.Cliente, and it
            ' gets the same store id that NovoFormLoad uses.
            Dim cls As New cls_clientes
            cls.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            cboSexo.Properties.Items.Clear()
            Dim dtblSexo As DataTable = cls.CarregaSexoCadastrado
            ' Each row's sexo field becomes one item in row order. A table with no rows leaves the
            ' combo empty. If the call returns Nothing, reading Rows throws and the Catch also
            ' skips the second combo.
            If dtblSexo.Rows.Count > 0 Then
                For yy As Integer = 0 To dtblSexo.Rows.Count - 1
                    cboSexo.Properties.Items.Add(dtblSexo(yy)("sexo"))
                Next
            End If
            ' The default text is set whether or not the loaded rows include that value.
            cboSexo.Text = "NAO INFORMAR"

            cboOndeConheceu.Properties.Items.Clear()
            ' Same pattern for the onde_conheceu field: clear the combo, add one item per row,
            ' then set the same default text.
            Dim dtblOndeConheceu As DataTable = cls.CarregaOndeConheceuCadastrado
            If dtblOndeConheceu.Rows.Count > 0 Then
                For yy As Integer = 0 To dtblOndeConheceu.Rows.Count - 1
                    cboOndeConheceu.Properties.Items.Add(dtblOndeConheceu(yy)("onde_conheceu"))
                Next
            End If
            cboOndeConheceu.Text = "NAO INFORMAR"
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
