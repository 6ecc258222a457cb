' Connects the clicks on a maintenance form's toolbar buttons to their routines, most of which sit
' in other parts of this partial class, and defines four of those routines here. At Load the form
' hides itself. At Shown it disables itself and calls LoginAcesso, so it stays disabled until
' something enables it again. The four routines defined here all catch errors, re-enable the form
' and log the error through GravaErroGeral. Progress from the shared Vendas object comes back
' through its AtualizaStatus event and drives the progress bar.
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports GwUtil
Imports TorvaBex
Imports CytaRio

Partial Public Class frm_manutencao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if releasing the designer components
        ' throws.
        Try
            ' Components are released only when disposing is True. When it is False, only the base
            ' call runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer

    Public Sub ImpPlanoContas()
        ' The import dialog opens modally, so this method does not return until the dialog closes.
        Try
            ' The default instance from My.Forms is reused, and a new one is created only when
            ' none is held.
            If IsNothing(My.Forms.frm_importacao_plano_contas) Then My.Forms.frm_importacao_plano_contas = New frm_importacao_plano_contas()
            My.Forms.frm_importacao_plano_contas.ShowDialog()
        Catch ex As Exception
            ' This method never disables the form itself. Setting Enabled here makes sure an error
            ' does not leave a form that is still disabled from Shown or from an earlier routine.
            Me.Enabled = True
            mdlFormularios.utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ImpPlanoContas, using the company import dialog's default
    ''' instance.
    ''' </summary>
    Public Sub ImpEmpresas()
        Try
            If IsNothing(My.Forms.frm_imp_empresas) Then My.Forms.frm_imp_empresas = New frm_imp_empresas()
            My.Forms.frm_imp_empresas.ShowDialog()
        Catch ex As Exception
            Me.Enabled = True
            mdlFormularios.utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the iFood conversion through the Vendas object, but only after the user confirms that a
    ''' database backup exists.
    ''' </summary>
    Public Sub ModulacaoIfood()
        Try
            ' vendas is created lazily, so the same instance serves later runs. Because
            ' vendas_AtualizaStatus handles its events, the progress bar follows this instance.
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas()
            ' The default button is Button2 (No), so pressing Enter cancels. A No answer leaves
            ' with no changes and no message.
            If MessageBox.Show("Realizou o backup do banco de dados?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            ' Progress reaches the form through AtualizaStatus while this call runs. The success
            ' message appears only if the call returns without throwing.
            vendas.ModularIfood()
            MessageBox.Show("Operação concluída com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
        Catch ex As Exception
            Me.Enabled = True
            mdlFormularios.utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the two import routines, this one disables the form around the modal dialog. That
    ''' keeps the toolbar unusable until the dialog closes.
    ''' </summary>
    Public Sub InutilizacaoNFCe()
        Try
            Me.Enabled = False
            If IsNothing(My.Forms.frm_nfce_inutilizacao) Then My.Forms.frm_nfce_inutilizacao = New frm_nfce_inutilizacao()
            My.Forms.frm_nfce_inutilizacao.ShowDialog()
            ' Re-enables the form on the normal path. The catch below does the same if opening or
            ' showing the dialog throws.
            Me.Enabled = True
        Catch ex As Exception
            Me.Enabled = True
            mdlFormularios.utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
    End Sub

#Region "subs-funções"


    ''' <summary>
    ''' The form is disabled before the login check, so no toolbar button responds while LoginAcesso
    ''' runs. It stays disabled unless LoginAcesso or code it calls enables it.
    ''' </summary>
    Private Sub frm_manutencao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Enabled = False
        LoginAcesso()
    End Sub

    ''' <summary>
    ''' The form is hidden while it loads.
    ''' </summary>
    Private Sub frm_manutencao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Visible = False

    End Sub

    ''' <summary>
    ''' This handler and the ones after it each forward a toolbar click to one routine with no
    ''' arguments. Any confirmation, checks or error handling lives in those routines, not in the
    ''' handlers.
    ''' </summary>
    Private Sub btnAlterarIdLoja_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterarIdLoja.ItemClick
        AlteracaoIdTabela()
    End Sub

    Private Sub btnEnvioCardapio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnvioCardapio.ItemClick
        EnvioCardapioProvedor()
    End Sub

    Private Sub btnIntegracaoVersaoAtual_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIntegracaoVersaoAtual.ItemClick
        IntegracaoVersaoAtual()
    End Sub

    Private Sub btnAtualizaDashBoard_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizaDashBoard.ItemClick
        AtualizaDashBoard()
    End Sub

    Private Sub btnImportacaoProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportacaoProdutos.ItemClick
        ImportacaoProdutosArquivo()
    End Sub

    Private Sub btnBaixaEstoqueManual_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixaEstoqueManual.ItemClick
        BaixaEstoqueManual()
    End Sub
    Private Sub btnMigracaoClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMigracaoClientes.ItemClick
        MigracaoClientes()
    End Sub
    Private Sub btnAjusteValorServico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAjusteValorServico.ItemClick
        AjusteValorServico()
    End Sub
    Private Sub btnEditarValoresConciliacaoCaixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEditarValoresConciliacaoCaixa.ItemClick
        EditarValoresConciliacaoCaixa()
    End Sub
    Private Sub btnModulacaoNovaVersao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulacaoNovaVersao.ItemClick
        ModulacaoNovaVersao()
    End Sub
    Private Sub btnFaturamentoModulacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFaturamentoModulacao.ItemClick
        FaturamentoModulacao()
    End Sub
    Private Sub btnAberturaModulacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAberturaModulacao.ItemClick
        AberturaModulacao()
    End Sub
    Private Sub btnProdutosExcluidosModulacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProdutosExcluidosModulacao.ItemClick
        ProdutosExcluidosModulacao()
    End Sub
    Private Sub btnModulacaoNfeEmitidas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulacaoNfeEmitidas.ItemClick
        ModulacaoNfeEmitidas()
    End Sub
    Private Sub btnModulacaoImgProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulacaoImgProduto.ItemClick
        ModulacaoImgProduto()
    End Sub
    Private Sub btnModulacaoClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulacaoClientes.ItemClick
        ModulacaoClientes()
    End Sub
    Private Sub btnReenviarFechamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReenviarFechamento.ItemClick
        ReenviarFechamento()
    End Sub
    Private Sub btnModulaHistoricoDelivery_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulaHistoricoDelivery.ItemClick
        modulaHistoricoObsPedidosDelivery()
    End Sub
    ''' <summary>
    ''' Receives progress from Vendas. max becomes the bar's upper limit, with a fixed lower limit
    ''' of 0, and atual becomes the current value. For example, max 200 and atual 50 fill a quarter
    ''' of the bar, and status is shown as its caption.
    ''' </summary>
    Private Sub vendas_AtualizaStatus(max As Integer, atual As Integer, status As String) Handles vendas.AtualizaStatus
        barEditProgresso.Caption = status
        pgbProgresso.Maximum = max
        pgbProgresso.Minimum = 0
        barEditProgresso.EditValue = atual
        ' Forces an immediate repaint, so each update appears while the sender is still working.
        barEditProgresso.Refresh()
    End Sub
    Private Sub btnImportacaoBd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportacaoBd.ItemClick
        ImportacaoBd()
    End Sub
    Private Sub btnModulacaoRecebMov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulacaoRecebMov.ItemClick
        ModulaRecebimentoMov()
    End Sub


    Private Sub btnModulaRevenda_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulaRevenda.ItemClick
        ModulaRevenda()
    End Sub
    Private Sub btnAjusteAniversario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAjusteAniversario.ItemClick
        AjusteAniversario()
    End Sub

    Private Sub btnAtualizarIdRevendaLicenca_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizarIdRevendaLicenca.ItemClick
        AtualizarIdRevendaClientesLicencaProvedor()
    End Sub

    Private Sub btnBiExportacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBiExportacao.ItemClick
        ExportacaoBi()
    End Sub

    Private Sub btnDeleteRegistroVersaoAntiga_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDeleteRegistroVersaoAntiga.ItemClick
        ApagarRegistroVersaoAntiga()
    End Sub

    ''' <summary>
    ''' The handler's name differs from the button it handles, btnDeletarFechamentos. The Handles
    ''' clause, not the name, decides which click reaches DeletarFechamento.
    ''' </summary>
    Private Sub btn_Deletar_Fechamentos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDeletarFechamentos.ItemClick
        DeletarFechamento()
    End Sub

    Private Sub btn_reparar_extended_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_reparar_extended.ItemClick
        RepararExtended()
    End Sub

    Private Sub BtnDeletarLoja_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDeletarLoja.ItemClick
        DeletarLoja()
    End Sub

    Private Sub BtnImportLicenca_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnImportLicenca.ItemClick
        ImportaProdutosProvedor()
    End Sub

    Private Sub btnCopiaProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCopiaProdutos.ItemClick
        CopiaProdutos()
    End Sub

    Private Sub btnTaxaDelivery_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTaxaDelivery.ItemClick
        TaxaDelivery()
    End Sub

    Private Sub btnRecuperarNfe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecuperarNfe.ItemClick
        RecuperarNfe()
    End Sub

    Private Sub btnModularTransferencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModularTransferencia.ItemClick
        ModularTranferencia()
    End Sub

    Private Sub btnRecupararSat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecupararSat.ItemClick
        RecupararSat()
    End Sub

    ''' <summary>
    ''' Calls ImpPlanoContas above. The dialog is reused and shown modally.
    ''' </summary>
    Private Sub btnImpPlanoContas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpPlanoContas.ItemClick
        ImpPlanoContas()
    End Sub

    ''' <summary>
    ''' Calls ImpEmpresas above, which works the same way for the company import.
    ''' </summary>
    Private Sub btnImpEmpresas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpEmpresas.ItemClick
        ImpEmpresas()
    End Sub
    Private Sub btnModulacaoPendura_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModulacaoPendura.ItemClick
        PendurasModulacao()
    End Sub

    Private Sub btnSaldoPendura_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSaldoPendura.ItemClick
        ModulacaoSaldoPendura()
    End Sub

    ''' <summary>
    ''' Goes through ModulacaoIfood above, so the backup confirmation comes before any change to the
    ''' data.
    ''' </summary>
    Private Sub btnIfood_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIfood.ItemClick
        ModulacaoIfood()
    End Sub

    Private Sub btnSetorCardapio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSetorCardapio.ItemClick
        ModulacaoSetorCardapio()
    End Sub

    ''' <summary>
    ''' Enable and disable share SetTrigger. This button passes True and the one below passes False.
    ''' </summary>
    Private Sub btnTriggerAtivar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTriggerAtivar.ItemClick
        SetTrigger(True)
    End Sub

    ''' <summary>
    ''' The opposite of the button above, passing False to the same routine.
    ''' </summary>
    Private Sub btnTriggerDesativar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTriggerDesativar.ItemClick
        SetTrigger(False)
    End Sub

    ''' <summary>
    ''' Calls InutilizacaoNFCe above, which disables this form until its dialog closes.
    ''' </summary>
    Private Sub btnInutulizarNFCe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInutulizarNFCe.ItemClick
        InutilizacaoNFCe()
    End Sub
#End Region

End Class
