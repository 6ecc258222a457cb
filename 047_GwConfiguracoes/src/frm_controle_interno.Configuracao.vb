' Shows and edits a store's internal-control settings, which come from two objects: the MireVel
' configuration object configuracaoDll (with its Geral and Caixa sections) and a cls_configuracao
' instance whose ControleInterno section is loaded and saved by configuration and cash-register
' ids. Each time the form becomes visible, NovoForm fills the layout combo and loads the stored
' values into the controls. It then applies the rules that link the checkboxes and fills the
' stock-sector list. Pressing F5 runs GravaConfiguracao, which validates the fields, writes part
' of the settings through configuracaoDll.GravaControleInterno keyed by the licensed store id, and
' writes the rest through ControleInterno.GravaConfiguracao. Most methods catch exceptions and
' pass them to ErroGeral.GravaErro rather than rethrowing.
Imports DevExpress.XtraEditors
Imports GwEnum.Enuns
Imports MireVel
Imports MireVel.Configuracao

Partial Public Class frm_controle_interno
    Inherits System.Windows.Forms.Form

#Region "Métodos Construtores"

    ''' <summary>
    ''' Shared helpers are created only when they are not already set, but ObterDadosLicenca runs on
    ''' every construction because GravaConfiguracao later reads the store id from
    ''' LicencaGw.Cliente(0).
    ''' </summary>
    Public Sub New()
        InitializeComponent()


        If IsNothing(Cadastro) Then Cadastro = New GwCadastro.Operacoes()

        If IsNothing(configuracaoDll) Then configuracaoDll = New MireVel.Configuracao.Funcoes()

        If IsNothing(LicencaGw) Then LicencaGw = New GwLicenca.Gw.Licenca
        LicencaGw.ObterDadosLicenca()

    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' The layout combo is filled before CarregaConfiguracao sets its text, and the checkbox rules
    ''' run after loading. If both closing options are stored as checked, ValidaBaixaFechamento
    ''' clears envio first, so ValidaEnvioFechamento then finds nothing to do and baixa stays
    ''' checked. StatusFtp runs last because it reads both the FTP checkboxes and the baixa
    ''' checkbox.
    ''' </summary>
    Public Sub NovoForm()
        Try
            CarregaComboLayoutGuardiao()
            CarregaConfiguracao()
            ValidaBaixaFechamento()
            ValidaEnvioFechamento()
            HabilitarControles()
            CarregaSetoresEstoque()
            StatusFtp()
        Catch ex As Exception
            ' Each called step has its own catch, so one failing step does not skip the later
            ' ones; this handler only sees what escapes them.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaSetoresEstoque()
        Try

            ' The blank first entry lets the user choose no default stock, which is then saved as
            ' an empty EstoquePadrao.
            cboEstoquePadrao.Properties.Items.Clear()
            cboEstoquePadrao.Properties.Items.Add("")

            Dim dtCfop As DataTable
            dtCfop = configuracaoDll.ObterSetoresEstoque
            For Each cfopdr As DataRow In dtCfop.Rows
                ' The description text itself is listed and later stored in EstoquePadrao; no row
                ' id is kept.
                cboEstoquePadrao.Properties.Items.Add(cfopdr("descricao"))
            Next

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Envio and baixa of the cash closings are kept mutually exclusive: checking envio clears
    ''' baixa, while unchecking it changes nothing.
    ''' </summary>
    Public Sub ValidaEnvioFechamento()
        Try

            If chkEnvioFechamentoCaixa.Checked = True Then
                chkRealizarbaixaFechamentos.Checked = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub ValidaBaixaFechamento()
        Try

            ' Exporting the previous version is disabled by default and becomes editable only
            ' while baixa is checked. While baixa is checked, delivery product export is also
            ' cleared and locked.
            chkExportarVersaoAnterior.Enabled = False

            If chkRealizarbaixaFechamentos.Checked = True Then
                chkExportarVersaoAnterior.Enabled = True
                chkEnvioFechamentoCaixa.Checked = False
                chkExportacaoProdutoDelivery.Checked = False
                chkExportacaoProdutoDelivery.Enabled = False
            Else
                chkExportacaoProdutoDelivery.Enabled = True
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A fresh cls_configuracao resolves both ids before loading. The controls are filled only when
    ''' ControleInterno.CarregaConfiguracao returns True; otherwise they keep whatever values they
    ''' already had.
    ''' </summary>
    Public Sub CarregaConfiguracao()
        Try
            configuracao = New cls_configuracao()
            configuracao.ObtemIdConfigCx()
            configuracao.ObtemIdConfiguracao()

            ' The constructor already creates configuracaoDll; this guard covers the case where
            ' the field is Nothing when the form is reloaded.
            If IsNothing(configuracaoDll) Then configuracaoDll = New MireVel.Configuracao.Funcoes()
            configuracaoDll.ObterConfiguracao()
            If configuracao.ControleInterno.CarregaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx) Then
                ' The amount is shown as Brazilian currency text, and GravaConfiguracao parses it
                ' back with IsNumeric and CDec.
                txtValorMinimoBalcao.Text = UtilitariosDll.FormataMoedaBrasil(configuracaoDll.Geral.ValorMinimoBalcaoAuto)
                chkAutoPagamento.Checked = configuracaoDll.Geral.AutoAceitarPagamento

                chkFtp1.Checked = configuracaoDll.Geral.FechamentoFtp1
                chkFtp2.Checked = configuracaoDll.Geral.FechamentoFtp2
                chkFtp3.Checked = configuracaoDll.Geral.FechamentoFtp3

                cboEstoquePadrao.Text = configuracaoDll.Geral.EstoquePadrao
                ' This value is read from Geral but saved through
                ' ControleInterno.ExportaVersaoAnterior in GravaConfiguracao.
                chkExportarVersaoAnterior.Checked = configuracaoDll.Geral.ExportarVersaoAnterior
                chkNaoPermitirCadastros.Checked = configuracao.ControleInterno.NaoPermitirCadastros
                chkBaixarVendaPortal.Checked = configuracao.ControleInterno.BaixarVendaPortal
                chkExportacaoProdutoDelivery.Checked = configuracao.ControleInterno.ExportacaoProdutosDelivery
                chkRealizarbaixaFechamentos.Checked = configuracao.ControleInterno.RealizaBaixaFechamentos
                chkEnvioFechamentoCaixa.Checked = configuracao.ControleInterno.EnvioFechamentos
                chkChecagemCompras.Checked = configuracao.ControleInterno.ChecagemCompras
                chkChecagemStatusSistema.Checked = configuracao.ControleInterno.ChecagemStatusSistema
                chkHabilitarControleCheckOut.Checked = configuracao.ControleInterno.HabilitarControleCheckOut
                chkTrabalharCheckOutBaixaEstoque.Checked = configuracao.ControleInterno.TrabalharCheckOutBaixaEstoque
                chkAtualizarVendasGwLive.Checked = configuracao.ControleInterno.AtualizarVendasGwLive

                chkAutoAtendimentoMesa.Checked = configuracao.ControleInterno.AutoAtendimentoMesa
                chkLiberarMesaMedianteValidacao.Checked = configuracao.ControleInterno.LiberarMesaMedianteValidacao

                ' The WhatsApp and external menu fields are read from configuracaoDll.Geral, while
                ' GravaConfiguracao writes them through configuracao.ControleInterno.
                chkGerenciaWhatsapp.Checked = configuracaoDll.Geral.WhatsappGerencia
                txtDddGerencia.Text = configuracaoDll.Geral.DddWhatsGerencia
                txtTelefoneGerencia.Text = configuracaoDll.Geral.TelefoneGerencia
                chkCardapioExterno.Checked = configuracaoDll.Geral.CardapioExterno
                txtLinkCardapioExterno.Text = configuracaoDll.Geral.LinkCardapioEsterno

                ' The enum name is written as text so that it can match a combo item such as
                ' LAYOUT2; GravaConfiguracao parses it back from this text.
                cmbLayoutGuardiaoWeb.Text = configuracaoDll.Caixa.LayoutGuardiaoWeb.ToString

                chkAutoAtendimentoNotificaComandaBaixaMesa.Checked = configuracaoDll.Geral.AutoAtendimentoNotificaTabletsBaixaNaMesa

            End If
            ' The instance is dropped after loading. GravaConfiguracao builds its own, so load and
            ' save share no cls_configuracao state.
            configuracao = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every validation failure shows a message, focuses the offending control and leaves before
    ''' anything is written. The WhatsApp and menu checks apply only while their checkbox is
    ''' checked, so an empty DDD or link is saved when the option is off.
    ''' </summary>
    Public Sub GravaConfiguracao()
        Try
            configuracao = New cls_configuracao()
            configuracao.ObtemIdConfigCx()
            configuracao.ObtemIdConfiguracao()

            If chkGerenciaWhatsapp.Checked Then
                If String.IsNullOrEmpty(txtDddGerencia.Text) Then
                    MessageBox.Show("Informe um DDD para o número de Whatsapp do fale conosco!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtDddGerencia.Focus()
                    Exit Sub
                End If

                If String.IsNullOrEmpty(txtTelefoneGerencia.Text) Then
                    MessageBox.Show("Informe o número de Whatsapp do fale conosco!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtTelefoneGerencia.Focus()
                    Exit Sub
                End If

                ' Both fields must be non-empty and numeric: for example "11" passes, while "1a"
                ' is rejected here.
                If Not IsNumeric(txtDddGerencia.Text) Then
                    MessageBox.Show("Ddd encontra-se em um formato incorreto!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtDddGerencia.Focus()
                    Exit Sub
                End If

                If Not IsNumeric(txtTelefoneGerencia.Text) Then
                    MessageBox.Show("Telefone encontra-se em um formato incorreto!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtTelefoneGerencia.Focus()
                    Exit Sub
                End If
            End If

            If chkCardapioExterno.Checked Then
                If String.IsNullOrEmpty(txtLinkCardapioExterno.Text) Then
                    MessageBox.Show("Informe um link para o cardápio externo!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtLinkCardapioExterno.Focus()
                    Exit Sub
                End If
                ' Only an absolute URI passes, so a link that has a scheme such as https is
                ' accepted while a bare relative path is rejected.
                If Not Uri.IsWellFormedUriString(txtLinkCardapioExterno.Text, UriKind.Absolute) Then
                    MessageBox.Show("Link do cardápio externo encontra-se em um formato incorreto!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtLinkCardapioExterno.Focus()
                    Exit Sub
                End If
            End If

            Dim layoutGuardiao As GwEnum.Enuns.LayoutGuardiaoWeb
            ' Spaces are removed before parsing, so "LAYOUT 2" becomes "LAYOUT2". Empty text fails
            ' the parse and stops the save.
            If Not [Enum].TryParse(cmbLayoutGuardiaoWeb.Text.Replace(" ", ""), layoutGuardiao) Then
                MessageBox.Show("Selecione um layout válido para o Guardião Web!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbLayoutGuardiaoWeb.Focus()
                Exit Sub
            End If

            ' Invalid amounts are silently replaced rather than rejected: "abc" and "-5" both
            ' become "0" before CDec converts the text.
            If Not IsNumeric(txtValorMinimoBalcao.Text) Then
                txtValorMinimoBalcao.Text = "0"
            End If
            If CDec(txtValorMinimoBalcao.Text) < 0 Then
                txtValorMinimoBalcao.Text = "0"
            End If


            ' These Geral values are persisted by GravaControleInterno before ControleInterno is
            ' saved. If the second save throws, the first has already been sent.
            configuracaoDll.Geral.ValorMinimoBalcaoAuto = CDec(txtValorMinimoBalcao.Text)
            configuracaoDll.Geral.EstoquePadrao = cboEstoquePadrao.Text
            configuracaoDll.Geral.FechamentoFtp1 = chkFtp1.Checked
            configuracaoDll.Geral.FechamentoFtp2 = chkFtp2.Checked
            configuracaoDll.Geral.FechamentoFtp3 = chkFtp3.Checked
            configuracaoDll.Geral.AutoAceitarPagamento = chkAutoPagamento.Checked
            configuracaoDll.Geral.AutoAtendimentoNotificaTabletsBaixaNaMesa = chkAutoAtendimentoNotificaComandaBaixaMesa.Checked
            ' The store id comes from the first client entry of the license data loaded in the
            ' constructor.
            configuracaoDll.GravaControleInterno(CLng(LicencaGw.Cliente(0).DadosFiscais.IdLoja))

            ' These values are stored against the configuration and cash-register ids that were
            ' resolved at the start of this method.
            configuracao.ControleInterno.NaoPermitirCadastros = chkNaoPermitirCadastros.Checked
            configuracao.ControleInterno.BaixarVendaPortal = chkBaixarVendaPortal.Checked
            configuracao.ControleInterno.ExportacaoProdutosDelivery = chkExportacaoProdutoDelivery.Checked
            configuracao.ControleInterno.RealizaBaixaFechamentos = chkRealizarbaixaFechamentos.Checked
            configuracao.ControleInterno.EnvioFechamentos = chkEnvioFechamentoCaixa.Checked
            configuracao.ControleInterno.ChecagemCompras = chkChecagemCompras.Checked
            configuracao.ControleInterno.ChecagemStatusSistema = chkChecagemStatusSistema.Checked
            configuracao.ControleInterno.HabilitarControleCheckOut = chkHabilitarControleCheckOut.Checked
            configuracao.ControleInterno.TrabalharCheckOutBaixaEstoque = chkTrabalharCheckOutBaixaEstoque.Checked
            configuracao.ControleInterno.AtualizarVendasGwLive = chkAtualizarVendasGwLive.Checked
            configuracao.ControleInterno.ExportaVersaoAnterior = chkExportarVersaoAnterior.Checked
            configuracao.ControleInterno.AutoAtendimentoMesa = chkAutoAtendimentoMesa.Checked
            configuracao.ControleInterno.LiberarMesaMedianteValidacao = chkLiberarMesaMedianteValidacao.Checked
            configuracao.ControleInterno.WhatsappGerencia = chkGerenciaWhatsapp.Checked
            configuracao.ControleInterno.DddWhatsGerencia = txtDddGerencia.Text
            configuracao.ControleInterno.TelefoneGerencia = txtTelefoneGerencia.Text
            configuracao.ControleInterno.CardapioExterno = chkCardapioExterno.Checked
            configuracao.ControleInterno.LinkCardapioEsterno = txtLinkCardapioExterno.Text
            ' Spaces are removed so a display text with spaces still matches the enum name.
            ' Empty or unknown text is rejected by the layout check before anything is written.
            configuracao.ControleInterno.LayoutGuardiaoWeb = CType([Enum].Parse(GetType(GwEnum.Enuns.LayoutGuardiaoWeb), cmbLayoutGuardiaoWeb.Text.Replace(" ", "")), GwEnum.Enuns.LayoutGuardiaoWeb)

            configuracao.ControleInterno.GravaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx)
            configuracao = Nothing

            ' This message is reached only when no step above threw; after an exception the error
            ' is logged and no confirmation appears.
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub HabilitarControles()
        Try

            ' The table-release validation option is editable only while table self-service is on;
            ' its checked state is left unchanged.
            chkLiberarMesaMedianteValidacao.Enabled = chkAutoAtendimentoMesa.Checked

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The list holds two fixed entries, and index 1 (LAYOUT2) is the default until
    ''' CarregaConfiguracao replaces the text with the stored layout.
    ''' </summary>
    Private Sub CarregaComboLayoutGuardiao()
        Try
            cmbLayoutGuardiaoWeb.Properties.Items.Clear()
            cmbLayoutGuardiaoWeb.Properties.Items.Add("LAYOUT1")
            cmbLayoutGuardiaoWeb.Properties.Items.Add("LAYOUT2")
            cmbLayoutGuardiaoWeb.SelectedIndex = 1
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The three FTP options act like a single choice. The first checked one, in the order 1, 2, 3,
    ''' disables the other two. For example, if Ftp1 and Ftp3 are loaded as checked, Ftp2 and Ftp3
    ''' are disabled and Ftp3 stays checked. The whole group is enabled only while baixa is checked.
    ''' </summary>
    Public Sub StatusFtp()
        Try
            chkFtp1.Enabled = True
            chkFtp2.Enabled = True
            chkFtp3.Enabled = True

            lcgFtp.Enabled = True

            If chkFtp1.Checked = True Then
                chkFtp2.Enabled = False
                chkFtp3.Enabled = False
            ElseIf chkFtp2.Checked = True Then
                chkFtp1.Enabled = False
                chkFtp3.Enabled = False
            ElseIf chkFtp3.Checked = True Then
                chkFtp1.Enabled = False
                chkFtp2.Enabled = False
            End If

            lcgFtp.Enabled = chkRealizarbaixaFechamentos.Checked
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The settings are reloaded every time the form is shown, so edits that were not saved are
    ''' replaced by the stored values.
    ''' </summary>
    Private Sub frm_controle_interno_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            NovoForm()
        End If

    End Sub

    ''' <summary>
    ''' F5 is the only save trigger in this class, and it runs the full validation in
    ''' GravaConfiguracao.
    ''' </summary>
    Private Sub frm_controle_interno_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            GravaConfiguracao()
        End If
    End Sub

End Class
