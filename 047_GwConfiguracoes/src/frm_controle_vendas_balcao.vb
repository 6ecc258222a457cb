''' <summary>
''' Windows form for the counter-sales settings, which live in two stores: the ControleVendasBalcao
''' section of cls_configuracao, keyed by IdConfiguracao, and the Geral section of configuracaoDll.
''' Each time the form becomes visible, NovoForm resets the identification combo, loads both stores
''' into the controls and then syncs the enabled state of dependent controls. Saving checks the
''' ticket keyword and the service percentages first, then writes to both stores. configuracaoDll is
''' created in CarregaConfiguracao, so a save assumes the form has been shown at least once.
''' Exceptions are passed to ErroGeral.GravaErro and not shown to the user.
''' </summary>
Public Class frm_controle_vendas_balcao

    Dim configuracao As cls_configuracao

    Public Sub New()

        ' Essa chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub

    Public Sub NovoForm()
        Try
            cboOpcaoIdentificacaoBalcao.Properties.Items.Clear()
            cboOpcaoIdentificacaoBalcao.Properties.Items.Add("TELEFONE")
            cboOpcaoIdentificacaoBalcao.Properties.Items.Add("SEM TELEFONE")
            ' This default stays in place when the stored option matches neither case of the
            ' Select below.
            cboOpcaoIdentificacaoBalcao.Text = "TELEFONE"

            Call CarregaConfiguracao()
            ' These run after loading because the checkbox values decide which controls are
            ' enabled. HabilitarControles is still needed because CheckedChanged does not fire
            ' when a loaded value equals the current one.
            Call ValidaTicket1a1()
            Call HabilitarControles()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub HabilitarControles()
        Try

            txtPorcentagemServico.Enabled = chkServicoBalcao.Checked

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaConfiguracao()
        Try

            ' A new instance is made on each load and released at the end, so no state carries
            ' over between openings of the form.
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()

            If IsNothing(configuracaoDll) Then configuracaoDll = New MireVel.Configuracao.Funcoes
            configuracaoDll.ObterConfiguracao(0)

            ' The Geral values are also applied only inside this branch. If this call returns
            ' False, every control keeps whatever it held before.
            If configuracao.ControleVendasBalcao.CarregaConfiguracao(configuracao.IdConfiguracao) = True Then

                chkServicoBalcaoPdv.Checked = configuracaoDll.Geral.ServicoBalcaoPdv
                ' The PDV percentage is shown as formatted text with two decimals. Saving later
                ' reads it back with CDec.
                txtPorcentagemServicoPdv.Text = UtilitariosDll.FormataMoedaBrasil(configuracaoDll.Geral.PorcentagemBalcaoPdv, True, 2)

                Select Case configuracaoDll.Geral.balcaoIdentificacaoOpcao
                    Case GwEnum.Enuns.BalcaoIdentificacaoOpcao.semTelefone
                        cboOpcaoIdentificacaoBalcao.Text = "SEM TELEFONE"

                    Case GwEnum.Enuns.BalcaoIdentificacaoOpcao.comTelefone
                        cboOpcaoIdentificacaoBalcao.Text = "TELEFONE"

                End Select

                chkImpProdutosBalcao.Checked = configuracao.ControleVendasBalcao.ImprimirProdutosBalcao
                chkImpSenhaBalcao.Checked = configuracao.ControleVendasBalcao.ImprimirSenhaBalcao
                chkSolicitarPessoas.Checked = configuracao.ControleVendasBalcao.SolicitarNumeroPessoas
                chkPedirSenhaCancelamento.Checked = configuracao.ControleVendasBalcao.PedirSenhaCancelamento
                chkIdentificarClienteVenda.Checked = configuracao.ControleVendasBalcao.IdentificarClienteVenda

                chkImpTicket1a1.Checked = configuracao.ControleVendasBalcao.ImprimirTicket1a1
                txtPalavraChave.Text = configuracao.ControleVendasBalcao.PalavraChave
                chkTicketComCodigoBarras.Checked = configuracao.ControleVendasBalcao.TicketCodigoBarras

                txtMsgPadraoSms.Text = configuracao.ControleVendasBalcao.MsgTextoSms

                ' This must come before the percentage text. Unchecking the box fires
                ' chkServicoBalcao_CheckedChanged, which resets the text to "0". Setting the text
                ' afterwards keeps the loaded value.
                chkServicoBalcao.Checked = configuracaoDll.Geral.HabilitarServicoBalcao
                txtPorcentagemServico.Text = CStr(configuracaoDll.Geral.PercentualServicoBalcao)

            End If
            configuracao = Nothing

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaConfiguracao()
        Try
            ' The keyword is required only when one-by-one tickets are on. With the box unchecked,
            ' an empty keyword is saved as is.
            If chkImpTicket1a1.Checked Then 'Verificar se está preenchido
                If txtPalavraChave.Text = "" Then
                    MsgBox("Informe a Palavra Chave para o Ticket 1 a 1!", MsgBoxStyle.Critical, "Cydarel")
                    txtPalavraChave.Focus()
                    Exit Sub
                End If
            End If

            If ValidarServicoBalcao() = False Then Exit Sub

            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()

            ' The combo text itself, "TELEFONE" or "SEM TELEFONE", is stored here. Loading,
            ' however, reads the option from configuracaoDll.Geral as an enum.
            configuracao.ControleVendasBalcao.BalcaoIdentificacaoOpcao = cboOpcaoIdentificacaoBalcao.Text
            configuracao.ControleVendasBalcao.ImprimirProdutosBalcao = chkImpProdutosBalcao.Checked
            configuracao.ControleVendasBalcao.ImprimirSenhaBalcao = chkImpSenhaBalcao.Checked
            configuracao.ControleVendasBalcao.SolicitarNumeroPessoas = chkSolicitarPessoas.Checked
            configuracao.ControleVendasBalcao.PedirSenhaCancelamento = chkPedirSenhaCancelamento.Checked
            configuracao.ControleVendasBalcao.IdentificarClienteVenda = chkIdentificarClienteVenda.Checked

            configuracao.ControleVendasBalcao.ImprimirTicket1a1 = chkImpTicket1a1.Checked
            configuracao.ControleVendasBalcao.PalavraChave = txtPalavraChave.Text
            configuracao.ControleVendasBalcao.TicketCodigoBarras = chkTicketComCodigoBarras.Checked

            configuracao.ControleVendasBalcao.MsgTextoSms = txtMsgPadraoSms.Text

            configuracao.ControleVendasBalcao.HabilitarServicoBalcao = chkServicoBalcao.Checked
            ' The text is numeric when the service is checked, because validation passed, or "0"
            ' after unchecking. Any other text makes CDbl throw, and the save then stops in the
            ' Catch.
            configuracao.ControleVendasBalcao.PercentualServicoBalcao = CDbl(txtPorcentagemServico.Text)

            configuracaoDll.Geral.ServicoBalcaoPdv = chkServicoBalcaoPdv.Checked
            ' ValidarServicoBalcao has already replaced non-numeric or negative text with "0", so
            ' this conversion has a number to work on.
            configuracaoDll.Geral.PorcentagemBalcaoPdv = CDec(txtPorcentagemServicoPdv.Text)

            ' The store and register numbers come from the first licensed client's fiscal data.
            ' This writes the Geral values before the section below is saved.
            configuracaoDll.GravaModuloVendasBalcao(CLng(LicencaGw.Cliente(0).DadosFiscais.IdLoja), CInt(LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa))

            configuracao.ControleVendasBalcao.GravaConfiguracao(configuracao.IdConfiguracao)

            configuracao = Nothing

            ' Reached only when both writes above complete without an exception.
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub ValidaTicket1a1()
        Try
            If chkImpTicket1a1.Checked Then
                abaTicket1a1.Enabled = True
            Else
                abaTicket1a1.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False after a message and focusing the field. On success it may also rewrite the PDV
    ''' percentage text. Its Catch rethrows, so errors reach the caller's handler.
    ''' </summary>
    Private Function ValidarServicoBalcao() As Boolean
        Try
            Dim bValorDouble As Double = 0

            If chkServicoBalcao.Checked Then
                'VALIDAR SERVICO BALCÃO
                If String.IsNullOrEmpty(txtPorcentagemServico.Text) Then
                    MessageBox.Show("Defina um valor válido de porcentagem para o serviço no Balcão", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtPorcentagemServico.Focus()
                    Return False
                End If

                ' TryParse uses the current culture. For example, "abc" fails here and "0" fails
                ' the check below, while "10" passes.
                If Not Double.TryParse(txtPorcentagemServico.Text, bValorDouble) Then
                    MessageBox.Show("Defina um valor válido de porcentagem para o serviço no Balcão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtPorcentagemServico.Focus()
                    Return False
                End If

                If bValorDouble <= 0 Then
                    MessageBox.Show("Defina um valor válido de porcentagem para o serviço no Balcão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtPorcentagemServico.Focus()
                    Return False
                End If
            End If

            ' Normalizes instead of rejecting. For example, "x" becomes "0" and "-5" becomes "0",
            ' so the save continues with a zero PDV percentage.
            If Not IsNumeric(txtPorcentagemServicoPdv.Text) Then txtPorcentagemServicoPdv.Text = "0"
            If CDec(txtPorcentagemServicoPdv.Text) < 0 Then txtPorcentagemServicoPdv.Text = "0"

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    Private Sub frm_controle_vendas_balcao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' The form is reloaded every time it is shown, so unsaved edits are lost when it is hidden
        ' and shown again.
        If Me.Visible Then NovoForm()
    End Sub

    Private Sub chkImpTicket1a1_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpTicket1a1.CheckedChanged
        ValidaTicket1a1()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub

    Private Sub chkServicoBalcao_CheckedChanged(sender As Object, e As EventArgs) Handles chkServicoBalcao.CheckedChanged
        txtPorcentagemServico.Enabled = chkServicoBalcao.Checked
        ' Resetting to "0" keeps the later CDbl in GravaConfiguracao from failing on text left in
        ' a disabled box.
        If chkServicoBalcao.Checked = False Then txtPorcentagemServico.Text = CStr(0)
    End Sub

    Private Sub txtPorcentagemServico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorcentagemServico.KeyPress
        ' Filters keystrokes as they are typed. Pasted text is not filtered here, which is why
        ' validation still parses the value.
        UtilitariosDll.PermiteApenasNumerosEBackSpace(e, True, False)
    End Sub

    Private Sub txtPorcentagemServicoPdv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorcentagemServicoPdv.KeyPress
        ' The returned character replaces the typed one, so the helper can change or cancel the
        ' key based on the current text.
        e.KeyChar = UtilitariosDll.ValidaValorMonetarioDigitacao(e, txtPorcentagemServicoPdv.Text)
    End Sub

End Class
