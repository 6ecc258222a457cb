' Lets a counter operator tell customers by SMS that an order is ready. It lists orders still
' awaiting a message, orders already messaged, and the products of whichever order row is focused.
' Columns are built once in the constructor; NovoFormLoad (on first Shown) and Atualizar then load
' each order list before its product list, because the product load reads the focused row of its
' order grid. Every listing goes through vendasFuncoes.CarregaVendaRealizadaListagem, with order
' number, table and password placed in the shared vendasFuncoes.LancamentoDados around the call
' and reset to zero afterwards. Sending runs a balance check, password lookup, phone checks and a
' confirmation before the form is disabled and the message goes out.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout.Utils
Imports GwFinanceiro
Imports GwFinanceiro.ModuloFinanceiro
Imports GwUtil.Model
Imports CytaRio
Imports TorvaBex
Imports GwEnum.Constante.Printer
Imports GwEnum.Constante

Public Class frm_sms_controle_senha_balcao
    ''' <summary>
    ''' Created fresh inside PreencherSaldoSms and ConsultaSaldoSms and set back to Nothing once the
    ''' balance is read, so it carries no state from one call to the next.
    ''' </summary>
    Private financeiro As GwFinanceiro.Financeiro
    Public Sub New()

        InitializeComponent()
        ' Columns are built here once per instance, while data loading waits for the Shown event,
        ' so a hidden form that is shown again keeps its column setup.
        CriaGrid()
    End Sub
    ''' <summary>
    ''' Builds the columns of four grids: pending orders, sent orders, and the product lines of
    ''' each. Within each grid only the first column call passes limparGrid True and the rest pass
    ''' False, so reordering these calls changes which column carries that flag. Field names must
    ''' match the columns returned by CarregaVendaRealizadaListagem, and later code addresses
    ''' sms_enviado_data, datahora_pedido and produto_tempo_realizado_texto by name.
    ''' </summary>
    Sub CriaGrid()
        Try
            ' The password column of the pending grid is the only one given a 12-point row font,
            ' making the number customers are called by stand out.
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = True, .captionDaColuna = "Senha", .exibirCampoAgrupamento = False, .habilitarFiltroNaGrid = True,
                                     .habilitarProcuraColuna = True, .nomeCampoTabela = "senha_pedido", .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                      .larguraFixa = False, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Nº Pedido", .habilitarProcuraColuna = True, .nomeCampoTabela = "numero_pedido", .tipoColuna = DevExpress.Utils.FormatType.Numeric})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Média Preparo", .habilitarProcuraColuna = True, .nomeCampoTabela = "produto_tempo_preparo_texto", .tipoColuna = DevExpress.Utils.FormatType.None})
            ' The text this column receives from the data is not what the user sees; the
            ' CustomColumnDisplayText handler recomputes it from datahora_pedido when the cell is
            ' displayed.
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Tempo Atual", .habilitarProcuraColuna = True, .nomeCampoTabela = "produto_tempo_realizado_texto", .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Cliente", .habilitarProcuraColuna = True, .nomeCampoTabela = "nome_completo_cliente", .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Ddd", .habilitarProcuraColuna = True, .nomeCampoTabela = "ddd", .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Telefone", .habilitarProcuraColuna = True, .nomeCampoTabela = "telefone", .tipoColuna = DevExpress.Utils.FormatType.None})
            ' The elapsed-time handler reads this same datahora_pedido field and converts it with
            ' CDate.
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Data Pedido", .habilitarProcuraColuna = True, .nomeCampoTabela = "datahora_pedido", .tipoColuna = DevExpress.Utils.FormatType.Custom})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Atendente", .habilitarProcuraColuna = True, .nomeCampoTabela = "nome_atendente", .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidoPendente, .grdView = grdViewPedidoPendente, .limparGrid = False, .captionDaColuna = "Nº Caixa", .habilitarProcuraColuna = True, .nomeCampoTabela = "numero_caixa", .tipoColuna = DevExpress.Utils.FormatType.Numeric})
            grdViewPedidoPendente.Appearance.Preview.ForeColor = Color.Black

            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "senha_pedido", .captionDaColuna = "Senha", .limparGrid = True, .exibirCampoAgrupamento = False,
                                                                    .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .larguraFixa = False})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "numero_pedido", .captionDaColuna = "Nº Pedido", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                    .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "produto_tempo_preparo_texto", .captionDaColuna = "Média Preparo", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                   .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "produto_tempo_realizado_texto", .captionDaColuna = "Tempo Realizado", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                   .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "nome_completo_cliente", .captionDaColuna = "Cliente", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                  .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "ddd", .captionDaColuna = "Ddd", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                  .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "telefone", .captionDaColuna = "Telefone", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                  .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "datahora_pedido", .captionDaColuna = "Data Pedido", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                 .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Custom})
            ' CarregaPedidosEntregues sets a descending sort on this column by name, so it has to
            ' be created here.
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "sms_enviado_data", .captionDaColuna = "Data Envio", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                                .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Custom})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "sms_nome_operador", .captionDaColuna = "Operador Envio", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                              .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "nome_atendente", .captionDaColuna = "Atendente", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                            .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidosEntregues, .grdView = grdViewPedidosEntregues, .nomeCampoTabela = "numero_caixa", .captionDaColuna = "Nº Caixa", .limparGrid = False, .habilitarFiltroNaGrid = True,
                                                            .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamento = DevExpress.Utils.HorzAlignment.Center}})

            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosPendentes, .grdView = grdViewProdutosPendentes, .nomeCampoTabela = "codigo_produto", .captionDaColuna = "Código", .limparGrid = True, .exibirCampoAgrupamento = False,
                                                    .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosPendentes, .grdView = grdViewProdutosPendentes, .nomeCampoTabela = "descricao_produto", .captionDaColuna = "Descrição", .limparGrid = False,
                                                  .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None, .criaCampoMemo = True})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosPendentes, .grdView = grdViewProdutosPendentes, .nomeCampoTabela = "quantidade", .captionDaColuna = "Qtd", .limparGrid = False,
                                                        .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamento = DevExpress.Utils.HorzAlignment.Far}})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosPendentes, .grdView = grdViewProdutosPendentes, .nomeCampoTabela = "unidade_venda", .captionDaColuna = "Und", .limparGrid = False,
                                                                    .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosEntregues, .grdView = grdViewProdutosEntregues, .nomeCampoTabela = "codigo_produto", .captionDaColuna = "Código", .limparGrid = True, .exibirCampoAgrupamento = False,
                                                                .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosEntregues, .grdView = grdViewProdutosEntregues, .nomeCampoTabela = "descricao_produto", .captionDaColuna = "Descrição", .limparGrid = False,
                                                             .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None, .criaCampoMemo = True})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosEntregues, .grdView = grdViewProdutosEntregues, .nomeCampoTabela = "quantidade", .captionDaColuna = "Qtd", .limparGrid = False,
                                                      .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamento = DevExpress.Utils.HorzAlignment.Far}})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutosEntregues, .grdView = grdViewProdutosEntregues, .nomeCampoTabela = "unidade_venda", .captionDaColuna = "Und", .limparGrid = False,
                                                                    .habilitarFiltroNaGrid = True, .habilitarProcuraColuna = True, .tipoColuna = DevExpress.Utils.FormatType.None})

        Catch ex As Exception
            ' A failure while building columns is logged and the constructor carries on, leaving
            ' later grids with only the columns created before the failure.
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub NovoFormLoad()
        Try
            ' The pending orders are loaded before their products because CarregaProdutosPendentes
            ' takes the focused pending row; the same holds for the sent orders and their
            ' products.
            Call CarregaListagemPedidosPendentes()
            Call CarregaProdutosPendentes()
            Call CarregaPedidosEntregues()
            Call CarregaProdutosEntregues()
            Call AdicionaTeclado()
            Call OcultaTeclado()
            ' Runs after CarregaProdutosPendentes has copied the first pending order's password
            ' and contact into the fields, so the form opens with them empty.
            Call LimpaCampos()
            Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdoRodape)
            ' This title is replaced by PreencherSaldoSms once the balance loads, and stays as it
            ' is if that load fails.
            tituloForm.lblTituloBrancoSuperior.Text = "   Controle de Sms"
            Call PreencherSaldoSms()
            ' Focus ends on the password box so the operator can type or use the keypad straight
            ' away.
            txtSenhaNew.Select()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Shows the product lines of the focused row in the sent-orders grid. The product grid is
    ''' cleared first, so an empty order list or no focused row leaves it blank instead of showing
    ''' the previous order's items.
    ''' </summary>
    Sub CarregaProdutosEntregues()
        Try
            grdControlProdutosEntregues.DataSource = Nothing
            If grdViewPedidosEntregues.RowCount > 0 Then
                Dim dr As DataRow = grdViewPedidosEntregues.GetFocusedDataRow()
                If (IsNothing(dr) = False) Then
                    ' The order number goes into the shared LancamentoDados just before the
                    ' listing call that fills the product grid.
                    vendasFuncoes.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
                    grdControlProdutosEntregues.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.COD_PRODUTO, False, False, True, False, True, False, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, False, False, False, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                    grdViewProdutosEntregues.BestFitColumns()
                End If
            End If
            ' The reset sits outside the If, so the shared fields return to zero whether or not a
            ' row was focused.
            vendasFuncoes.LancamentoDados.NumeroMesa = 0
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.SenhaPedido = 0
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same query as the pending list except OpcaoSmsProdutoVendidos.ENVIADO instead of A_ENVIAR.
    ''' </summary>
    Sub CarregaPedidosEntregues()
        ' Fills the sent-orders grid with the OpcaoSmsProdutoVendidos.ENVIADO option, grouped by
        ' order number and asked for in password order.
        Try
            grdControlPedidosEntregues.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.SENHA, True, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, True, False, False, OpcaoSmsProdutoVendidos.ENVIADO, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            grdViewPedidosEntregues.BestFitColumns()
            ' A descending sort on sms_enviado_data puts the most recently messaged order first,
            ' taking over from the password ordering requested from the query.
            grdViewPedidosEntregues.Columns("sms_enviado_data").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            vendasFuncoes.LancamentoDados.NumeroMesa = 0
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.SenhaPedido = 0
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Hosts the shared numeric keypad form inside pcTeclado, creating it only when the shared
    ''' instance does not exist yet. SetorTeclado is set to SMS_CONTROLE_SENHA before the keypad is
    ''' shown.
    ''' </summary>
    Public Sub AdicionaTeclado()
        Try
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.SMS_CONTROLE_SENHA
            If (IsNothing(form_teclado_numerico) = True) Then
                form_teclado_numerico = New frm_teclado_numerico
            End If
            With form_teclado_numerico
                ' A Form must have TopLevel False before it can be added to another control's
                ' Controls collection; WinForms rejects a top-level form as a child control.
                .TopLevel = False
                ' Clearing first keeps repeated loads from stacking several keypad entries in the
                ' panel.
                pcTeclado.Controls.Clear()
                pcTeclado.Controls.Add(form_teclado_numerico)
                .Show()
            End With
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' The keypad's layout item is visible only when ETelaTouch reports a touch screen. On other
    ''' terminals it is hidden, although AdicionaTeclado has still added the keypad.
    ''' </summary>
    Sub OcultaTeclado()
        Try
            If (vendasFuncoes.Abertura.ETelaTouch() = True) Then
                lciTeclado.Visibility = LayoutVisibility.Always
            Else
                lciTeclado.Visibility = LayoutVisibility.Never
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Empties the password and contact labels. SmsEnviar always calls ConsultaSenha before
    ''' checking DDD and phone, so these labels are refilled from the order before they are used.
    ''' </summary>
    Sub LimpaCampos()
        Try
            txtSenhaNew.txt.Text = ""
            lblNome.Text = ""
            lblTelefone.Text = ""
            lblDdd.Text = ""
            txtSenhaNew.Focus()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the shared module to SMS, then loads the orders with the PENDENTE SMS option, grouped
    ''' by order number and sorted by password.
    ''' </summary>
    Sub CarregaListagemPedidosPendentes()
        Try
            vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.SMS
            grdControlPedidoPendente.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.SENHA, True, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, True, False, False, OpcaoSmsProdutoVendidos.PENDENTE, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            grdViewPedidoPendente.BestFitColumns()
            vendasFuncoes.LancamentoDados.NumeroMesa = 0
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.SenhaPedido = 0
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the products of the focused pending order and copies that order's password, DDD, phone
    ''' and customer name into the entry fields, so selecting a row prepares it for sending.
    ''' </summary>
    Sub CarregaProdutosPendentes()
        Try
            grdControlProdutosPendentes.DataSource = Nothing
            If grdViewPedidoPendente.RowCount > 0 Then
                Dim dr As DataRow = grdViewPedidoPendente.GetFocusedDataRow()
                If (IsNothing(dr) = False) Then
                    txtSenhaNew.txt.Text = dr("senha_pedido").ToString
                    lblDdd.Text = dr("ddd").ToString
                    lblTelefone.Text = dr("telefone").ToString
                    lblNome.Text = dr("nome_completo_cliente").ToString
                    vendasFuncoes.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
                    grdControlProdutosPendentes.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.COD_PRODUTO, False, False, False, True, True, False, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, False, False, False, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                    ' NumeroPedido is zeroed right after the query and again below with the other
                    ' shared fields, so the order number does not reach the next listing call.
                    vendasFuncoes.LancamentoDados.NumeroPedido = 0
                    grdViewProdutosPendentes.BestFitColumns()
                    vendasFuncoes.LancamentoDados.NumeroMesa = 0
                    vendasFuncoes.LancamentoDados.NumeroPedido = 0
                    vendasFuncoes.LancamentoDados.SenhaPedido = 0
                End If
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the form instead of closing it, so the instance, its grids and the hosted keypad
    ''' survive for the next time it is shown.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Reads the store's SMS balance and shows it in the title bar, taking the store id from the
    ''' first licensed client entry. Failures are logged under the FINANCEIRO module and leave the
    ''' title unchanged.
    ''' </summary>
    Sub PreencherSaldoSms()
        Try
            financeiro = New GwFinanceiro.Financeiro(vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.SobreNomeOperadorAbertura, False)
            Dim saldoSms As GwUtil.Model.gw_sms_clienteModel = financeiro.CarregaSaldoSms(CLng(licenca.Cliente(0).DadosFiscais.IdLoja))
            tituloForm.lblTituloBrancoSuperior.Text = "Controle de Sms (Saldo Sms: " & saldoSms.saldo_sms & " )"
            financeiro = Nothing
        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.FINANCEIRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the balance is above zero. With zero or less it asks whether to buy
    ''' credit; on Yes it opens the purchase form modally and still returns False, so the operator
    ''' must press send again after buying. On an exception the error is logged and the Function
    ''' falls through to its default value, False, which also stops the send.
    ''' </summary>
    Function ConsultaSaldoSms() As Boolean
        Try
            financeiro = New GwFinanceiro.Financeiro(vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.SobreNomeOperadorAbertura, False)
            Dim saldoSms As GwUtil.Model.gw_sms_clienteModel = financeiro.CarregaSaldoSms(CLng(licenca.Cliente(0).DadosFiscais.IdLoja))
            If (saldoSms.saldo_sms > 0) Then
                financeiro = Nothing
                Return True
            Else
                If (MessageBox.Show("Saldo insuficiente para envio, deseja compra crédito agora?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                    Return False
                Else
                    Dim form_compra_credito As New GwFinanceiro.frm_status_compra_sms(CLng(licenca.Cliente(0).DadosFiscais.IdLoja), vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura)
                    form_compra_credito.ShowDialog()
                    form_compra_credito = Nothing
                    financeiro = Nothing
                    Return False
                End If
            End If
        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Function
    ''' <summary>
    ''' Sends the order-ready SMS for the typed password and records the send. Checks run in this
    ''' order, and any one of them ends the send: positive balance, password found, DDD of exactly 2
    ''' characters, phone of exactly 9, then operator confirmation.
    ''' </summary>
    Sub SmsEnviar()
        Try
            Dim sms As New cls_sms_envio
            Dim mensagem As String = ""

            ' The balance check comes first, so with no credit the password is never looked up.
            If (ConsultaSaldoSms() = False) Then
                Exit Sub
            End If
            ' ConsultaSenha also reloads the name, DDD and phone labels from the matching order,
            ' so the length checks below test the stored contact for that password, not whatever
            ' was on screen before.
            If (ConsultaSenha() = False) Then
                MsgBox("Necessário informar a senha do pedido!", MsgBoxStyle.Critical, "Cydarel")
                txtSenhaNew.Focus()
                Exit Sub
            End If
            ' Len counts characters: "21" passes, while "021" has 3 and fails.
            If (Len(lblDdd.Text) <> 2) Then
                MsgBox("Ddd inválido!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' A 9-character mobile such as "987654321" passes, while an 8-character number fails.
            If (Len(lblTelefone.Text) <> 9) Then
                MsgBox("Celular inválido!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' vbDefaultButton2 makes No the default answer, so pressing Enter on the prompt
            ' cancels the send.
            If (MsgBox("Você confirma o envio do sms para o cliente: " & lblNome.Text, vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No) Then
                Exit Sub
            End If

            ' The form stays disabled while sending. Both the success path and the Catch re-enable
            ' it.
            Me.Enabled = False
            ' The message starts with the first 20 characters of the trade name, taken by
            ' Mid(...,1,20), plus a line break. With a configured template, each "[Numero Pedido]"
            ' is replaced by the password: template "Pedido [Numero Pedido] pronto" with password
            ' 15 gives "Pedido 15 pronto" on the second line.
            If (configuracao.Geral.BalcaoMsgPadraoSmsPedido <> "") Then
                mensagem = Mid(licenca.Cliente(0).DadosFiscais.Fantasia, 1, 20) & vbNewLine
                mensagem &= Replace(configuracao.Geral.BalcaoMsgPadraoSmsPedido, "[Numero Pedido]", txtSenhaNew.txt.Text)
            Else
                ' Without a template, password 15 yields the fixed text "Seu Pedido numero 15 esta
                ' pronto".
                mensagem = Mid(licenca.Cliente(0).DadosFiscais.Fantasia, 1, 20) & vbNewLine & "Seu Pedido numero " & txtSenhaNew.txt.Text & " esta pronto"
            End If
            With sms
                .CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                .Ddd = lblDdd.Text
                .Fantasia = licenca.Cliente(0).DadosFiscais.Fantasia
                ' IdLoja and NumeroCaixa go through CInt, so non-numeric licence values raise an
                ' exception that ends in the Catch below.
                .IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                .Mensagem = mensagem
                .NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                .NumeroCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                .NumeroFechamento = vendasFuncoes.Abertura.NumeroFechamento
                .Razao = licenca.Cliente(0).DadosFiscais.RazaoSocial
                .Telefone = lblTelefone.Text
            End With
            Call funcoesLocais.BarraStatus(Me, 1, 2, "Aguarde enviando sms...")
            Call utilitarios.EnviaSms(sms)
            vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.SMS
            ' The password already passed ConsultaSenha as a positive Integer, and the form has
            ' been disabled since, so this converts the checked value.
            vendasFuncoes.LancamentoDados.SenhaPedido = CInt(txtSenhaNew.txt.Text)
            ' SmsEditaEnvio is called with Modulo SMS and the sent password in the shared fields,
            ' which are cleared right afterwards.
            Call vendasFuncoes.SmsEditaEnvio()

            vendasFuncoes.LancamentoDados.NumeroMesa = 0
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.SenhaPedido = 0

            Call funcoesLocais.BarraFechar()
            ' Atualizar runs before LimpaCampos because reloading the pending list refills the
            ' entry fields from the newly focused row; clearing afterwards leaves the form empty
            ' for the next password.
            Call Atualizar()
            Me.Enabled = True
            Call LimpaCampos()
            ' Refreshes the title so it shows the balance after this send.
            Call PreencherSaldoSms()
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
        Catch ex As Exception
            ' On any failure, the shared fields, the status bar and the disabled state are
            ' restored so the form stays usable; the error is logged and no success message
            ' appears.
            vendasFuncoes.LancamentoDados.NumeroMesa = 0
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.SenhaPedido = 0
            Call funcoesLocais.BarraFechar()
            Me.Enabled = True
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads all four grids, each order list before its product list, because the product loads
    ''' read the focused order row.
    ''' </summary>
    Sub Atualizar()
        Try
            Call CarregaListagemPedidosPendentes()
            Call CarregaProdutosPendentes()
            Call CarregaPedidosEntregues()
            Call CarregaProdutosEntregues()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the typed password and, when found, fills name, phone and DDD from the first
    ''' matching row. Empty or non-numeric text returns False without a message, leaving the caller
    ''' to show its own; zero or a negative value shows "Senha inválida!". Text too large for
    ''' Integer, such as "99999999999", makes CInt throw, and the Function logs the error and
    ''' returns its default, False.
    ''' </summary>
    Function ConsultaSenha() As Boolean
        Try
            Dim dt As New DataTable
            If (IsNumeric(txtSenhaNew.txt.Text) = False) Then
                Return False
            End If
            If (CInt(txtSenhaNew.txt.Text) <= 0) Then
                MsgBox("Senha inválida!", MsgBoxStyle.Critical, "Cydarel")
                txtSenhaNew.Focus()
                Return False
            End If
            ' The password is placed in the shared fields before the listing call that searches
            ' for it.
            vendasFuncoes.LancamentoDados.SenhaPedido = CInt(txtSenhaNew.txt.Text)
            dt = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.COD_PRODUTO, True, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, False, True, False, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            If (dt.Rows.Count > 0) Then
                ' When more than one row matches, only the first is used. CStr throws on a DBNull
                ' value, and the Catch turns that into a False result.
                lblNome.Text = CStr(dt.Rows(0)("nome_completo_cliente"))
                lblTelefone.Text = CStr(dt.Rows(0)("telefone"))
                lblDdd.Text = CStr(dt.Rows(0)("ddd"))
                vendasFuncoes.LancamentoDados.NumeroMesa = 0
                vendasFuncoes.LancamentoDados.NumeroPedido = 0
                vendasFuncoes.LancamentoDados.SenhaPedido = 0
                Return True
            Else
                ' The labels are cleared on a miss so the DDD and phone checks in SmsEnviar cannot
                ' pass using contact data left over from an earlier order.
                lblNome.Text = ""
                lblTelefone.Text = ""
                lblDdd.Text = ""
                MsgBox("Senha não encontrada!", MsgBoxStyle.Critical, "Cydarel")
                txtSenhaNew.Focus()
                Return False
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        Finally
            ' Finally runs on every exit, including the early Returns and the exception path, so
            ' no lookup leaves a password in the shared fields.
            vendasFuncoes.LancamentoDados.NumeroMesa = 0
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.SenhaPedido = 0
        End Try
    End Function
    ''' <summary>
    ''' WinForms raises Shown only on a form's first display, so a hidden form shown again does not
    ''' reload here; NovoFormLoad is Public and can be called directly for that.
    ''' </summary>
    Private Sub frm_sms_controle_senha_balcao_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If (Me.Visible = True) Then
            NovoFormLoad()
        End If
    End Sub
    Private Sub frm_sms_controle_senha_balcao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' No shortcut runs while SmsEnviar has the form disabled.
        If (Me.Enabled = False) Then Exit Sub
        ' F2 looks up the password, F5 reloads the grids, F9 sends and Escape hides the form.
        If (e.KeyCode = Keys.F2) Then ConsultaSenha()
        If (e.KeyCode = Keys.F5) Then Atualizar()
        If (e.KeyCode = Keys.F9) Then SmsEnviar()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs)
        Fechar()
    End Sub
    Private Sub grdControlPedidoPendente_Click(sender As Object, e As EventArgs) Handles grdControlPedidoPendente.Click
        Call CarregaProdutosPendentes()
    End Sub
    Private Sub grdControlPedidoPendente_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidoPendente.KeyUp
        ' By KeyUp the grid has already moved focus to the new row, so the product list follows
        ' the arrow keys.
        If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down)) Then
            Call CarregaProdutosPendentes()
        End If
    End Sub
    Private Sub txtSenha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSenhaNew.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub btnConsultaSenha_Click(sender As Object, e As EventArgs)
        Call ConsultaSenha()
    End Sub
    Private Sub txtSenha_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSenhaNew.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            Call ConsultaSenha()
        End If
    End Sub
    ''' <summary>
    ''' Any non-numeric text, an empty box included, clears the password and contact labels, so old
    ''' contact data never sits next to an unusable password.
    ''' </summary>
    Private Sub txtSenha_TextChanged(sender As Object, e As EventArgs) Handles txtSenhaNew.TextChanged
        If (IsNumeric(txtSenhaNew.txt.Text) = False) Then
            LimpaCampos()
        End If
    End Sub

    Private Sub btnSmsEnviar_ItemClick(sender As Object, e As ItemClickEventArgs)
        Call SmsEnviar()
    End Sub
    Private Sub grdViewPedidoPendente_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles grdViewPedidoPendente.CustomColumnDisplayText
        Try
            ' Only the elapsed-time column of real data rows is rewritten; negative
            ' ListSourceRowIndex values do not map to a data row and are skipped. Any error, such
            ' as a date CDate cannot parse, is swallowed and the cell keeps its original text.
            If (e.Column.FieldName = "produto_tempo_realizado_texto" And grdViewPedidoPendente.RowCount > 0 And e.ListSourceRowIndex >= 0) Then
                Dim dataAtual As DateTime = DateTime.Now
                Dim dataPedido As Date = CDate(grdViewPedidoPendente.GetListSourceRowCellValue(e.ListSourceRowIndex, "datahora_pedido").ToString)
                Dim dif As TimeSpan
                Dim decorrido As String = ""
                ' Elapsed time is now minus the order time: an order at 10:00 viewed at 11:30 the
                ' next day gives 1 day, 1 hour and 30 minutes, shown as "1 Dia(s) 1 Hora(s) 30
                ' Min". Seconds are dropped, and the text is recomputed each time the cell's
                ' display text is requested.
                dif = dataAtual.Subtract(dataPedido)
                decorrido = dif.Days & " Dia(s) " & dif.Hours & " Hora(s) " & dif.Minutes & " Min"
                e.DisplayText = decorrido
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clicking the sent-orders view reloads the product lines of its focused order.
    ''' </summary>
    Private Sub grdViewPedidosEntregues_Click(sender As Object, e As EventArgs) Handles grdViewPedidosEntregues.Click
        Call CarregaProdutosEntregues()
    End Sub
    Private Sub grdViewPedidosEntregues_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewPedidosEntregues.KeyUp
        If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down)) Then
            Call CarregaProdutosEntregues()
        End If
    End Sub
    Private Sub btnAtualizar_ItemClick(sender As Object, e As ItemClickEventArgs)
        Call Atualizar()
    End Sub
    Private Sub btnAtualizarNew_Click(sender As Object, e As EventArgs) Handles btnAtualizarNew.Click
        Atualizar()
    End Sub
    Private Sub btnEnviarNew_Click(sender As Object, e As EventArgs) Handles btnEnviarNew.Click
        SmsEnviar()
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    ''' <summary>
    ''' The search button runs the same lookup as Enter in the password box and F2.
    ''' </summary>
    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click
        ConsultaSenha()
    End Sub
End Class
