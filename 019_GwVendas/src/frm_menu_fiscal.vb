' Builds and fills the grids of a fiscal menu form: pending fiscal files, NFC-e documents recorded
' offline, and a fiscal document grid. It also holds a document-type choice, date ranges and
' series/number text fields. The constructor only defines grid columns. NovoFormLoad resets every
' field, applies emitter-dependent visibility and binds the pending and offline grids from
' vendasFuncoes.fiscal. Because NovoFormLoad looks a column up by field name, the columns must
' exist before it runs. The emitter model in configuracao.Caixa.EmissorAtivo decides which columns
' show, which document type is preselected and where focus lands, and each method except the
' constructor traps its own exceptions and logs them instead of rethrowing.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports MireVel
Imports GwEnum
Imports GwFiscal
Imports GwUtil
Imports CytaRio
Imports TorvaBex

Partial Public Class frm_menu_fiscal
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Both grid builders finish with the views before MelhoraPerfomance receives the form. No data
    ''' is bound here; the grids get their rows in NovoFormLoad.
    ''' </summary>
    Public Sub New()


        ' Chamada necessária para o designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaGridDownload()
        CriaGridArquivosPendentes()
        configuracao.MelhoraPerfomance(Me)


    End Sub


    ''' <summary>
    ''' Defines the pending-files grid through the positional CriaColunaGridGeral overload. Only the
    ''' first call, for id, passes True as its third argument. The field names are what DevExpress
    ''' matches against the columns of the table bound in CarregaListagemArquivosFiscais, so they
    ''' must equal the names that table returns.
    ''' </summary>
    Sub CriaGridArquivosPendentes()

        Try


            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, True, "id", "ID" _
                                        , DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)


            ' Order numbers use SummaryItemType.Count, so this footer shows how many rows there
            ' are rather than adding the numbers up.
            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, False, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, False, "datahora_operacao", "Data Venda", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, False, "emissor", "Documento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, False, "status", "Status", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, False, "chave_nfe_nfce", "Chave", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' "{0:c2}" renders the value in the current culture's currency format with two
            ' decimals, so 12.5 shows as that culture's symbol followed by 12.50 in its own
            ' separators.
            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, False, "valor", "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(Me.grdViewArquivos, Me.grdControlArquivos, False, "ocorrencia", "Ocorrência", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' This runs before any data is bound, so widths fit the captions only.
            ' CarregaListagemArquivosFiscais fits the columns again once rows exist.
            Me.grdViewArquivos.BestFitColumns()

        Catch ex As Exception
            ' If any column call throws, the columns after it are never created, and the grid is
            ' left with only those defined so far.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' Defines two grids with the cls_configuracao_grid form of the column helper: first
    ''' grdViewNfceOff, then grdViewFiscal. In each group only the first call sets limparGrid to
    ''' True and every later call sets False, so that first call has to stay at the head of its
    ''' group.
    ''' </summary>
    Sub CriaGridDownload()
        Try

            ' The footer of this leading column counts rows with SummaryItemType.Count. Its cells
            ' are right-aligned through configuracaoFonteLinha.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
                 .limparGrid = True _
                 , .captionDaColuna = "Nº Pedido" _
                 , .nomeCampoTabela = "numero_pedido" _
                 , .exibirCampoAgrupamento = False _
                 , .exibirRodape = True _
                 , .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamento = HorzAlignment.Far} _
                 , .larguraFixa = False _
                 , .grdControl = Me.grdControlNFCeOff _
                 , .grdView = Me.grdViewNfceOff _
                 , .habilitarEdicaoDados = False _
                 , .habilitarFiltroNaGrid = True _
                 , .habilitarProcuraColuna = True _
                 , .tipoColuna = DevExpress.Utils.FormatType.Numeric _
                 , .habilitaSomaDaColuna = True _
                 , .tipoCalculo = DevExpress.Data.SummaryItemType.Count})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlNFCeOff _
             , .grdView = Me.grdViewNfceOff _
             , .captionDaColuna = "Data" _
             , .nomeCampoTabela = "datahora_operacao" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Custom})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlNFCeOff _
             , .grdView = Me.grdViewNfceOff _
             , .captionDaColuna = "Emissor" _
             , .nomeCampoTabela = "emissor" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlNFCeOff _
             , .grdView = Me.grdViewNfceOff _
             , .captionDaColuna = "Nº Série" _
             , .nomeCampoTabela = "numero_serie" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlNFCeOff _
             , .grdView = Me.grdViewNfceOff _
             , .captionDaColuna = "Nº NFCe" _
             , .nomeCampoTabela = "numero_cupom" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlNFCeOff _
             , .grdView = Me.grdViewNfceOff _
             , .captionDaColuna = "Valor" _
             , .nomeCampoTabela = "valor" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric _
             , .habilitaSomaDaColuna = True _
             , .formatacaoDoCampo = "{0:c2}"})

            ' In this grid the "Ocorrência" caption is bound to the field motivo, while the
            ' pending-files grid binds the same caption to ocorrencia. Each name has to match its
            ' own data source.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlNFCeOff _
             , .grdView = Me.grdViewNfceOff _
             , .captionDaColuna = "Ocorrência" _
             , .nomeCampoTabela = "motivo" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
                 .limparGrid = True _
                 , .captionDaColuna = "Nº Cupom" _
                 , .nomeCampoTabela = "numero_cupom" _
                 , .exibirCampoAgrupamento = False _
                 , .exibirRodape = True _
                 , .grdControl = Me.grdControlFiscal _
                 , .grdView = Me.grdViewFiscal _
                 , .habilitarEdicaoDados = False _
                 , .habilitarFiltroNaGrid = True _
                 , .habilitarProcuraColuna = True _
                 , .tipoColuna = DevExpress.Utils.FormatType.Numeric _
                 , .habilitaSomaDaColuna = True _
                 , .tipoCalculo = DevExpress.Data.SummaryItemType.Count})

            ' The series column starts hidden. NovoFormLoad finds it with Columns("numero_serie")
            ' and shows it for NFC-e emitters, so renaming nomeCampoTabela here would make that
            ' lookup return Nothing. The resulting error would then abort the rest of
            ' NovoFormLoad.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlFiscal _
             , .grdView = Me.grdViewFiscal _
             , .captionDaColuna = "Nº Série" _
             , .nomeCampoTabela = "numero_serie" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric _
             , .colunaVisivel = False})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlFiscal _
             , .grdView = Me.grdViewFiscal _
             , .captionDaColuna = "Nº Pedido" _
             , .nomeCampoTabela = "numero_pedido" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric})


            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlFiscal _
             , .grdView = Me.grdViewFiscal _
             , .captionDaColuna = "Data Hora" _
             , .nomeCampoTabela = "datahora_emissor" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Custom})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlFiscal _
             , .grdView = Me.grdViewFiscal _
             , .captionDaColuna = "Status" _
             , .nomeCampoTabela = "status" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.None _
             , .colunaVisivel = True})

            ' The server path is created hidden. The user can bring it back only through whatever
            ' column customization the helper enables.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlFiscal _
             , .grdView = Me.grdViewFiscal _
             , .captionDaColuna = "Caminho" _
             , .nomeCampoTabela = "caminho_servidor" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Custom _
             , .colunaVisivel = False})

            ' The "Nome Arquivo" caption displays chave_nfe_nfce and, like the path column, starts
            ' hidden.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlFiscal _
             , .grdView = Me.grdViewFiscal _
             , .captionDaColuna = "Nome Arquivo" _
             , .nomeCampoTabela = "chave_nfe_nfce" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Custom _
             , .colunaVisivel = False})

            ' Value is the only column in this grid with a currency format. It is also the only
            ' one besides the first with the column sum enabled, and it is right-aligned through
            ' alinhamentoHorizontal.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {
             .limparGrid = False _
             , .grdControl = Me.grdControlFiscal _
             , .grdView = Me.grdViewFiscal _
             , .captionDaColuna = "Valor" _
             , .nomeCampoTabela = "valor" _
             , .habilitarEdicaoDados = False _
             , .habilitarProcuraColuna = True _
             , .tipoColuna = DevExpress.Utils.FormatType.Numeric _
             , .formatacaoDoCampo = "{0:c2}" _
             , .habilitaSomaDaColuna = True _
             , .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Far}})



        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' Puts every control back to its initial state and then loads the lists. The helpers shown in
    ''' this form catch their own exceptions, so a failure inside one of them is logged and loading
    ''' goes on. An exception raised directly in this body skips all remaining steps.
    ''' </summary>
    Sub NovoFormLoad()
        Try

            Me.lblTitulo.lblTituloBrancoSuperior.Text = "   Menu Fiscal"
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, EmptySpaceItem1)
            ' Date.Now.Date drops the time, so both pickers start at midnight of today.
            Me.dtpInicioNew.dtp.EditValue = Date.Now.Date
            Me.dtpFinalNew.dtp.EditValue = Date.Now.Date
            Me.txtLocalArquivo.Text = ""
            Me.opcaoDestino.SelectedIndex = 0
            ' The fiscal grid is emptied. Nothing in this method binds it again.
            Me.grdControlFiscal.DataSource = Nothing
            ' The series column is shown for NFCE or NFCE_SAT. For any other emitter it keeps the
            ' hidden state it was created with.
            If configuracao.Caixa.EmissorAtivo = ModeloEmissor.NFCE Or configuracao.Caixa.EmissorAtivo = ModeloEmissor.NFCE_SAT Then
                Me.grdViewFiscal.Columns("numero_serie").Visible = True
            End If
            ' Fits the fiscal grid's columns while it has no rows, so the widths follow the
            ' captions.
            Me.grdViewFiscal.BestFitColumns()
            HabilitaDesabilitaCampos()
            TecladoNFCe()
            DimensaoFormulario()
            OcultaOpcaoTab()
            CarregaOpcaoTipoDocumentoDownload()
            ' The first day of the current month, built from its parts whatever the culture's
            ' date order.
            Me.dtDataInicial.EditValue = New Date(System.DateTime.Now.Year, System.DateTime.Now.Month, 1)
            ' The end of this range keeps the current time while the start sits at midnight of day
            ' 1. On the 15th at 14:30, for example, the range runs from the 1st at 00:00 to the
            ' 15th at 14:30.
            Me.dtDataFinal.EditValue = System.DateTime.Now
            ' LimpaCamposNFCe leaves focus on txtSerie. The emitter check at the end can then
            ' override that.
            LimpaCamposNFCe()
            CarregaListagemArquivosFiscais()
            GetNFCeOffLine()


            ' This check runs after LimpaCamposNFCe, so when no emitter is active focus moves from
            ' the series field to the start-date picker.
            If configuracao.Caixa.EmissorAtivo = ModeloEmissor.Nenhum Then
                Me.dtpInicioNew.Select()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The store id comes from the first entry of licenca.Cliente, converted with CInt. An empty
    ''' list or a non-numeric id throws here and is logged. The offline grid then keeps whatever
    ''' data source it already had.
    ''' </summary>
    Sub GetNFCeOffLine()
        Try

            Me.grdControlNFCeOff.DataSource = vendasFuncoes.fiscal.GetNFCeOffLine(CInt(licenca.Cliente(0).DadosFiscais.IdLoja))


            Me.grdViewNfceOff.BestFitColumns()


        Catch ex As Exception
            ' Unlike the other methods, this one logs through utilitarios.GravaErroGeral and tags
            ' the error with the Vendas module.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub
    ''' <summary>
    ''' Loads only pending files for the desktop version, then refits the columns to the real data.
    ''' </summary>
    Sub CarregaListagemArquivosFiscais()
        Try

            Me.grdControlArquivos.DataSource = vendasFuncoes.fiscal.CarregaListagemArquivosFiscais(Enuns.TipoArquivosFiscais.Pendentes, Enuns.VersaoSistemaEnum.Desktop)
            Me.grdViewArquivos.BestFitColumns()
            ' The tab shows the view's row count as read right after binding. With three rows the
            ' caption reads "Arquivos Pendentes ( 3 )".
            Me.tabArquivosPendentes.Text = "Arquivos Pendentes ( " & grdViewArquivos.RowCount & " )"

            ' The resend button is enabled only while the list has at least one row.
            ' ReenviarArquivosPendentes checks the same condition again before acting.
            If grdViewArquivos.RowCount > 0 Then
                btnReenviarArquivo.Enabled = True
            Else
                btnReenviarArquivo.Enabled = False
            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the request only when the grid shows rows. It does not reload the list itself, so the
    ''' grid shows the old rows until CarregaListagemArquivosFiscais runs again.
    ''' </summary>
    Sub ReenviarArquivosPendentes()
        Try

            If Me.grdViewArquivos.RowCount > 0 Then
                vendasFuncoes.fiscal.ReenvioArquivosFiscais()
                MessageBox.Show("Solicitação realizada com sucesso, acompanhe aqui se os arquivos foram enviados!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' The items are cleared first, so calling this again does not duplicate the three entries.
    ''' </summary>
    Sub CarregaOpcaoTipoDocumentoDownload()
        Try

            Me.cboTipoDocumento.Properties.Items.Clear()
            Me.cboTipoDocumento.Properties.Items.Add("NFCE")
            Me.cboTipoDocumento.Properties.Items.Add("NFE")
            Me.cboTipoDocumento.Properties.Items.Add("SAT")

            ' Only NFCE and SAT preselect an entry. For NFE, NFCE_SAT or Nenhum no Case matches
            ' and the combo's text is not set here.
            Select Case configuracao.Caixa.EmissorAtivo
                Case ModeloEmissor.NFCE

                    Me.cboTipoDocumento.Text = "NFCE"

                Case ModeloEmissor.SAT
                    Me.cboTipoDocumento.Text = "SAT"

            End Select


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the series, initial, final and motive fields and returns focus to the series field.
    ''' NovoFormLoad may then move the focus elsewhere.
    ''' </summary>
    Sub LimpaCamposNFCe()
        Try

            Me.txtSerie.txt.Text = ""
            Me.txtInicial.txt.Text = ""
            Me.txtFinal.txt.Text = ""
            Me.txtMotivo.txt.Text = ""

            Me.txtSerie.Focus()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
