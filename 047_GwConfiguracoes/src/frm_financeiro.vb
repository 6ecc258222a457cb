' Lets the user view and save the financial posting-lock settings held in configuracaoDll.Geral.
' The constructor creates the utility, licence and configuration helpers only when they are not
' already set, so an existing instance is reused. On Load, the combo is filled, the stored values
' are loaded into the controls, and the day-limit fields are shown or hidden. On save, Validacao
' copies every control into Geral and checks it, and only then does Gravar call GravarGeral with
' the store id from the licence.
Imports DevExpress.XtraEditors
Imports GwEnum

Public Class frm_financeiro
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Every catch block in this form logs through UtilitariosDll, so it must exist, with
        ' server config loaded, before any other method runs.
        If IsNothing(UtilitariosDll) Then
            UtilitariosDll = New CytaRio.Funcoes
            UtilitariosDll.ObterConfigServidor()
        End If

        If IsNothing(LicencaGw) Then
            LicencaGw = New GwLicenca.Gw.Licenca
            LicencaGw.ObterDadosLicenca()
        End If

        ' CarregaConfig calls ObterConfiguracao(0) again on Load, so this first load only
        ' guarantees that Geral is populated.
        If IsNothing(configuracaoDll) Then
            configuracaoDll = New MireVel.Configuracao.Funcoes()
            configuracaoDll.ObterConfiguracao(0)
        End If

    End Sub

    ''' <summary>
    ''' The order matters: CarregaCombo sets the default "DESATIVADO", CarregaConfig overwrites it
    ''' with the stored mode, and OcultaCampos then reads the final combo text. If OcultaCampos ran
    ''' earlier, visibility would follow the default rather than the stored mode.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            CarregaCombo()
            CarregaConfig()
            OcultaCampos()
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides all six day-limit items first, then shows them again only for the exact text "POR
    ''' DIAS". The other three modes, and any unexpected text, leave them hidden.
    ''' </summary>
    Public Sub OcultaCampos()
        Try
            lciFinanceiroCompetenciaMenor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCompetenciaMaior.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciVencimentoMaior.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciFnanceiroVencimentoMenor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCaixaMaior.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCaixaMenor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' These literals must match the item texts in CarregaCombo and the strings used in
            ' CarregaConfig and Validacao exactly, accent included.
            Select Case cboModeloTrava.Text
                Case "POR DIAS"
                    lciFinanceiroCompetenciaMenor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCompetenciaMaior.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciVencimentoMaior.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciFnanceiroVencimentoMenor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCaixaMaior.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCaixaMenor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End Select
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, True)
        End Try
    End Sub

    Public Sub CarregaCombo()
        Try
            ' Clearing first means a repeated call does not duplicate the four items.
            cboModeloTrava.Properties.Items.Clear()
            cboModeloTrava.Properties.Items.Add("DESATIVADO")
            cboModeloTrava.Properties.Items.Add("MÊS ATIVO")
            cboModeloTrava.Properties.Items.Add("ANO ATIVO")
            cboModeloTrava.Properties.Items.Add("POR DIAS")
            cboModeloTrava.Text = "DESATIVADO"
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, True)
        End Try
    End Sub

    Public Sub CarregaConfig()
        Try
            ' Re-reading configuration 0 makes the controls reflect what ObterConfiguracao
            ' returns, not values an earlier Validacao copied into Geral.
            configuracaoDll.ObterConfiguracao(0)
            chkPermitirAlteraContaVinculada.Checked = configuracaoDll.Geral.Financeiro_permitir_alterar_contas_vinculadas
            chkNaoPermitirDataEmissaoSupeior.Checked = configuracaoDll.Geral.NaoPermitirDataEmissaoFutura
            chkExcluirPagamentoConciliacao.Checked = configuracaoDll.Geral.FinanceiroPermitirExcluirPagamento
            chkFinanceiroPermitirComissao.Checked = configuracaoDll.Geral.FinanceiroContasAddComissao
            chkPermitirPlanoPai.Checked = configuracaoDll.Geral.FinanceiroPermitirPlanoConta
            chkRelatorioSimulado.Checked = configuracaoDll.Geral.FinanceiroRelatorioSimulado

            ' An enum value not listed here leaves the combo at "DESATIVADO", the text set by
            ' CarregaCombo.
            Select Case configuracaoDll.Geral.FinanceiroTravaModelo
                Case Enuns.FinanceiroTravaLancamento.Desativado
                    cboModeloTrava.Text = "DESATIVADO"
                Case Enuns.FinanceiroTravaLancamento.Ano_Ativo
                    cboModeloTrava.Text = "ANO ATIVO"
                Case Enuns.FinanceiroTravaLancamento.Por_Dias
                    cboModeloTrava.Text = "POR DIAS"
                Case Enuns.FinanceiroTravaLancamento.Mes_Ativo
                    cboModeloTrava.Text = "MÊS ATIVO"
            End Select

            txtCompetenciaMenor.Text = CStr(configuracaoDll.Geral.FinanceiroTravaCompetenciaMenor)
            txtCompetenciaMaior.Text = CStr(configuracaoDll.Geral.FinanceiroTravaCompetenciaMaior)
            txtVencimentoMenor.Text = CStr(configuracaoDll.Geral.FinanceiroTravaVencimentoMenor)
            txtVencimentoMaior.Text = CStr(configuracaoDll.Geral.FinanceiroTravaVencimentoMaior)
            txtCaixaMenor.Text = CStr(configuracaoDll.Geral.FinanceiroTravaCaixaMenor)
            txtCaixaMaior.Text = CStr(configuracaoDll.Geral.FinanceiroTravaCaixaMaior)
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validacao both writes the control values into Geral and checks them. If it returns False,
    ''' GravarGeral is skipped, but Geral already holds the edited values.
    ''' </summary>
    Public Sub Gravar()
        Try
            If Not Validacao() Then Exit Sub

            ' The store id comes from the first client entry of the licence data and is converted
            ' with CLng before saving.
            configuracaoDll.GravarGeral(CLng(LicencaGw.Cliente(0).DadosFiscais.IdLoja))

            ' Reached only if GravarGeral returned without throwing; an exception goes to the log
            ' instead.
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when Geral may be saved. Checkbox values are copied unconditionally, before any
    ''' check can fail.
    ''' </summary>
    Private Function Validacao() As Boolean
        Try
            configuracaoDll.Geral.NaoPermitirDataEmissaoFutura = chkNaoPermitirDataEmissaoSupeior.Checked
            configuracaoDll.Geral.FinanceiroPermitirExcluirPagamento = chkExcluirPagamentoConciliacao.Checked
            configuracaoDll.Geral.FinanceiroContasAddComissao = chkFinanceiroPermitirComissao.Checked
            configuracaoDll.Geral.FinanceiroPermitirPlanoConta = chkPermitirPlanoPai.Checked
            configuracaoDll.Geral.FinanceiroRelatorioSimulado = chkRelatorioSimulado.Checked
            configuracaoDll.Geral.Financeiro_permitir_alterar_contas_vinculadas = chkPermitirAlteraContaVinculada.Checked

            ' Any text that IsNumeric rejects is rewritten as "0", so the CInt calls below do not
            ' fail on it. For example, an empty box becomes "0" and is saved as 0.
            txtCompetenciaMenor.Text = CStr(IIf(IsNumeric(txtCompetenciaMenor.Text), txtCompetenciaMenor.Text, 0))
            txtCompetenciaMaior.Text = CStr(IIf(IsNumeric(txtCompetenciaMaior.Text), txtCompetenciaMaior.Text, 0))
            txtVencimentoMenor.Text = CStr(IIf(IsNumeric(txtVencimentoMenor.Text), txtVencimentoMenor.Text, 0))
            txtVencimentoMaior.Text = CStr(IIf(IsNumeric(txtVencimentoMaior.Text), txtVencimentoMaior.Text, 0))
            txtCaixaMenor.Text = CStr(IIf(IsNumeric(txtCaixaMenor.Text), txtCaixaMenor.Text, 0))
            txtCaixaMaior.Text = CStr(IIf(IsNumeric(txtCaixaMaior.Text), txtCaixaMaior.Text, 0))

            ' Text that matches none of the cases leaves FinanceiroTravaModelo unchanged.
            Select Case cboModeloTrava.Text
                Case "DESATIVADO"
                    configuracaoDll.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Desativado
                Case "MÊS ATIVO"
                    configuracaoDll.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Mes_Ativo
                Case "ANO ATIVO"
                    configuracaoDll.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Ano_Ativo
                Case "POR DIAS"
                    configuracaoDll.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Por_Dias
            End Select

            ' The six limits are stored in Geral whatever the mode, and before the negativity
            ' checks below. A rejected negative value therefore stays in Geral until the next
            ' CarregaConfig.
            configuracaoDll.Geral.FinanceiroTravaCompetenciaMenor = CInt(txtCompetenciaMenor.Text)
            configuracaoDll.Geral.FinanceiroTravaCompetenciaMaior = CInt(txtCompetenciaMaior.Text)
            configuracaoDll.Geral.FinanceiroTravaVencimentoMenor = CInt(txtVencimentoMenor.Text)
            configuracaoDll.Geral.FinanceiroTravaVencimentoMaior = CInt(txtVencimentoMaior.Text)
            configuracaoDll.Geral.FinanceiroTravaCaixaMenor = CInt(txtCaixaMenor.Text)
            configuracaoDll.Geral.FinanceiroTravaCaixaMaior = CInt(txtCaixaMaior.Text)

            ' Negative limits are rejected only in "POR DIAS" mode; zero is accepted. Fields are
            ' checked in order, and the first negative one gets the message and focus. For
            ' example, CompetenciaMenor "5" and CompetenciaMaior "-3" stop at the second check and
            ' return False.
            If cboModeloTrava.Text = "POR DIAS" Then
                If CInt(txtCompetenciaMenor.Text) < 0 Then
                    MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtCompetenciaMenor.Focus()
                    Return False
                End If

                If CInt(txtCompetenciaMaior.Text) < 0 Then
                    MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtCompetenciaMaior.Focus()
                    Return False
                End If

                If CInt(txtVencimentoMenor.Text) < 0 Then
                    MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtVencimentoMenor.Focus()
                    Return False
                End If

                If CInt(txtVencimentoMaior.Text) < 0 Then
                    MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtVencimentoMaior.Focus()
                    Return False
                End If

                If CInt(txtCaixaMenor.Text) < 0 Then
                    MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtCaixaMenor.Focus()
                    Return False
                End If

                If CInt(txtCaixaMaior.Text) < 0 Then
                    MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtCaixaMaior.Focus()
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
            Return False
        End Try
    End Function

    Private Sub frm_financeiro_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Gravar()
    End Sub

    ''' <summary>
    ''' Re-applies the visibility rule each time the user picks a different mode.
    ''' </summary>
    Private Sub cboModeloTrava_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModeloTrava.SelectedIndexChanged
        OcultaCampos()
    End Sub

    ''' <summary>
    ''' One handler serves all six limit boxes. It replaces the typed character with whatever
    ''' SomenteNumeros returns for the event, and Validacao still falls back to 0 for any text that
    ''' gets through.
    ''' </summary>
    Private Sub txtCompetenciaMenor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCompetenciaMenor.KeyPress, txtCaixaMenor.KeyPress, txtCaixaMaior.KeyPress, txtCompetenciaMaior.KeyPress, txtVencimentoMenor.KeyPress, txtVencimentoMaior.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Load only delegates to NovoFormLoad, which can also be called directly to reset the form.
    ''' </summary>
    Private Sub frm_financeiro_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoFormLoad()
    End Sub
End Class
