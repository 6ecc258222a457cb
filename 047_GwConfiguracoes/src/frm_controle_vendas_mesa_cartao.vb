''' <summary>
''' Loads, edits and saves the settings for table and card sales control, which come from two
''' stores. When the form becomes visible, NovoForm fills the document combo and loads the settings.
''' It reads five flags from the general settings held in configuracaoDll and the rest from a
''' cls_configuracao located by its configuration id and cash-configuration id. It then syncs which
''' tabs and options are enabled. Saving checks the free-pass fields, writes the general flags keyed
''' by the store id of the first licensed client, then copies every other field into a fresh
''' cls_configuracao and persists it. Checkbox events keep the tabs and the password option enabled
''' in step with their controlling boxes.
''' </summary>
Public Class frm_controle_vendas_mesa_cartao
    ''' <summary>
    ''' Holds a cls_configuracao only while a load or a save runs. Both methods set it back to
    ''' Nothing at the end of their normal path, so an exception can leave an instance in it.
    ''' </summary>
    Private configuracao As cls_configuracao

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Funções"

    ''' <summary>
    ''' The order matters. The combo is filled first so a stored Documento can replace its "RG"
    ''' default. The enablement methods run after loading because they read the loaded checkbox
    ''' states. Any exception is only logged.
    ''' </summary>
    Public Sub NovoForm()
        Try
            ' Created lazily here and again in GravaConfiguracao, so whichever runs first creates
            ' the instance both of them use.
            If IsNothing(configuracaoDll) Then
                configuracaoDll = New MireVel.Configuracao.Funcoes
            End If

            PreencheComboDocumento()
            CarregaConfiguracao()
            ValidaFreePass()
            ValidaPortaria()
            HabilitaCampos()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub PreencheComboDocumento()
        Try
            cmbDocumento.Properties.Items.Clear()
            cmbDocumento.Properties.Items.Add("CPF")
            cmbDocumento.Properties.Items.Add("RG")

            ' Default choice. It stays in place when no stored configuration loads.
            cmbDocumento.Text = "RG"
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaConfiguracao()
        Try
            configuracao = New cls_configuracao()

            ' Both ids must be resolved before the load call below, which receives them as its
            ' arguments.
            configuracao.ObtemIdConfiguracao()
            configuracao.ObtemIdConfigCx()

            ' Fills configuracaoDll.Geral before its five flags are copied into the checkboxes.
            configuracaoDll.ObterConfiguracao(0)

            ' When this returns False, no control is touched. The form keeps "RG" and whatever
            ' checkbox states it showed before, including the general flags, even though they were
            ' fetched.
            If configuracao.ControleVendasMesaCartao.CarregaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx) Then
                chkProdNaoFinalizado.Checked = configuracaoDll.Geral.Senha_produto_nao_finalizado_mesa_cartao
                chkQtdPessoasCartao.Checked = configuracaoDll.Geral.CartaoVisualizarQtdPessoas
                chkPortariaObrigarDocumento.Checked = configuracaoDll.Geral.PortariaObrigatorioDocumento
                chkPortariaReceberEntrada.Checked = configuracaoDll.Geral.PortariaRecebimentoObrigatorio
                chkPortariaObrigatorioEntrada.Checked = configuracaoDll.Geral.PortariaObrigarEntrada
                chkEntregarMesa.Checked = configuracao.ControleVendasMesaCartao.EntregarMesa
                txtLimiteConsumo.Text = configuracao.ControleVendasMesaCartao.LimiteConsumo
                ' Setting this box can raise its CheckedChanged handler, which may clear
                ' chkPedirSenha. The stored PedirSenhaAtendente is therefore assigned later, so
                ' the stored value wins.
                chkPedirAtendente.Checked = configuracao.ControleVendasMesaCartao.PedirAtendenteModuloCartao
                chkAgruparPedido.Checked = configuracao.ControleVendasMesaCartao.AgruparPedidoPelaMesa
                chkPedirBelnonex.Checked = configuracao.ControleVendasMesaCartao.PedirBelnonexFechamentoConta
                chkOcultarValoresMapa.Checked = configuracao.ControleVendasMesaCartao.OcultarValoresMapa
                chkHabilitarConsultaPOS.Checked = configuracao.ControleVendasMesaCartao.HabilitarEstacaoConsultaPOS
                chkImprimirFreePass.Checked = configuracao.ControleVendasMesaCartao.ImprimirFreePass
                txtPalavraChave.Text = configuracao.ControleVendasMesaCartao.PalavraChave
                txtTituloGwFast.Text = configuracao.ControleVendasMesaCartao.TituloGwFast
                chkHabilitarPortaria.Checked = configuracao.ControleVendasMesaCartao.HabilitarCadastroPortaria
                chkSemGeracaoCartao.Checked = configuracao.ControleVendasMesaCartao.SemGeracaoCartao
                chkAbrirSomentePortaria.Checked = configuracao.ControleVendasMesaCartao.AbrirSomenteCadastroPortaria
                chkGerarCartoesJaValidados.Checked = configuracao.ControleVendasMesaCartao.GerarJaValidados
                cmbDocumento.Text = configuracao.ControleVendasMesaCartao.Documento
                chkAtivarBiometria.Checked = configuracao.ControleVendasMesaCartao.AtivarBiometria
                chkMesaPedirPosicao.Checked = configuracao.ControleVendasMesaCartao.PedirPosicaoMesa
                chkRecalcularServicoDesconto.Checked = configuracao.ControleVendasMesaCartao.RecalcularServicoDesconto
                chkPedirSenha.Checked = configuracao.ControleVendasMesaCartao.PedirSenhaAtendente
                chkPreCadastroPortaria.Checked = configuracao.ControleVendasMesaCartao.PortariaPreCadastro
                chkVincularMesa.Checked = configuracao.ControleVendasMesaCartao.PortariaVincularMesa
                chkVincularDependente.Checked = configuracao.ControleVendasMesaCartao.PortariaVincularDependente
            End If

            ' Drops the instance; GravaConfiguracao builds its own.
            configuracao = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates, then saves in two stages: first the general flags through configuracaoDll, then
    ''' the card settings through cls_configuracao. A failure in the second stage leaves the first
    ''' stage already written.
    ''' </summary>
    Public Sub GravaConfiguracao()
        Try
            If IsNothing(configuracaoDll) Then
                configuracaoDll = New MireVel.Configuracao.Funcoes
            End If

            ' Reloads Geral so that fields not assigned below carry their stored values into
            ' SetControleMesaCartao.
            configuracaoDll.ObterConfiguracao(0)

            ' An empty limit becomes "0" so CDbl does not throw. Other text that is not a number
            ' still throws, and the Catch only logs it.
            If txtLimiteConsumo.Text = "" Then
                txtLimiteConsumo.Text = 0
            End If

            ' Only when free-pass printing is on are the keyword and title required. Exiting here
            ' happens before any write, so nothing is saved and focus goes to the empty field.
            If chkImprimirFreePass.Checked = True Then
                If txtPalavraChave.Text = "" Then
                    MsgBox("Preencha o campo: Palavra Chave!", MsgBoxStyle.Critical, "Cydarel")
                    txtPalavraChave.Focus()
                    Exit Sub
                End If

                If txtTituloGwFast.Text = "" Then
                    MsgBox("Preencha o campo: Título Cydarel Fast!", MsgBoxStyle.Critical, "Cydarel")
                    txtTituloGwFast.Focus()
                    Exit Sub
                End If
            End If

            configuracaoDll.Geral.Senha_produto_nao_finalizado_mesa_cartao = chkProdNaoFinalizado.Checked
            configuracaoDll.Geral.PortariaRecebimentoObrigatorio = chkPortariaReceberEntrada.Checked
            configuracaoDll.Geral.PortariaObrigatorioDocumento = chkPortariaObrigarDocumento.Checked
            configuracaoDll.Geral.PortariaObrigarEntrada = chkPortariaObrigatorioEntrada.Checked
            configuracaoDll.Geral.CartaoVisualizarQtdPessoas = chkQtdPessoasCartao.Checked
            ' Persists the general flags for the store id of the first client in LicencaGw,
            ' converted to Long.
            configuracaoDll.SetControleMesaCartao(CLng(LicencaGw.Cliente(0).DadosFiscais.IdLoja))

            ' A new instance with every property below taken from the form, so no value from an
            ' earlier load carries over.
            configuracao = New cls_configuracao()

            configuracao.ControleVendasMesaCartao.EntregarMesa = chkEntregarMesa.Checked
            configuracao.ControleVendasMesaCartao.LimiteConsumo = CDbl(txtLimiteConsumo.Text)
            configuracao.ControleVendasMesaCartao.PedirAtendenteModuloCartao = chkPedirAtendente.Checked
            configuracao.ControleVendasMesaCartao.AgruparPedidoPelaMesa = chkAgruparPedido.Checked
            configuracao.ControleVendasMesaCartao.PedirBelnonexFechamentoConta = chkPedirBelnonex.Checked
            configuracao.ControleVendasMesaCartao.OcultarValoresMapa = chkOcultarValoresMapa.Checked
            configuracao.ControleVendasMesaCartao.HabilitarEstacaoConsultaPOS = chkHabilitarConsultaPOS.Checked
            configuracao.ControleVendasMesaCartao.ImprimirFreePass = chkImprimirFreePass.Checked
            configuracao.ControleVendasMesaCartao.PalavraChave = txtPalavraChave.Text
            configuracao.ControleVendasMesaCartao.TituloGwFast = txtTituloGwFast.Text
            configuracao.ControleVendasMesaCartao.HabilitarCadastroPortaria = chkHabilitarPortaria.Checked
            configuracao.ControleVendasMesaCartao.SemGeracaoCartao = chkSemGeracaoCartao.Checked
            configuracao.ControleVendasMesaCartao.AbrirSomenteCadastroPortaria = chkAbrirSomentePortaria.Checked
            configuracao.ControleVendasMesaCartao.GerarJaValidados = chkGerarCartoesJaValidados.Checked
            configuracao.ControleVendasMesaCartao.Documento = cmbDocumento.Text
            configuracao.ControleVendasMesaCartao.AtivarBiometria = chkAtivarBiometria.Checked
            configuracao.ControleVendasMesaCartao.PedirPosicaoMesa = chkMesaPedirPosicao.Checked
            configuracao.ControleVendasMesaCartao.RecalcularServicoDesconto = chkRecalcularServicoDesconto.Checked
            configuracao.ControleVendasMesaCartao.PedirSenhaAtendente = chkPedirSenha.Checked
            configuracao.ControleVendasMesaCartao.PortariaPreCadastro = chkPreCadastroPortaria.Checked
            configuracao.ControleVendasMesaCartao.PortariaVincularMesa = chkVincularMesa.Checked
            configuracao.ControleVendasMesaCartao.PortariaVincularDependente = chkVincularDependente.Checked

            ' The ids are resolved after the values are copied but before the write, which needs
            ' them as keys.
            configuracao.ObtemIdConfiguracao()
            configuracao.ObtemIdConfigCx()

            configuracao.ControleVendasMesaCartao.GravaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx)
            configuracao = Nothing

            ' Shown only when no exception occurred. Failures produce no message, only a log
            ' entry.
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Cydarel")
            txtLimiteConsumo.Focus()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the free-pass tab only while free-pass printing is checked. Runs on load and on each
    ''' change of that box.
    ''' </summary>
    Public Sub ValidaFreePass()
        Try
            If chkImprimirFreePass.Checked = True Then
                abaFreePass.Enabled = True
            Else
                abaFreePass.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the gate tab only while gate registration is checked. Runs on load and on each
    ''' change of that box.
    ''' </summary>
    Public Sub ValidaPortaria()
        Try
            If chkHabilitarPortaria.Checked = True Then
                abaPortaria.Enabled = True
            Else
                abaPortaria.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only changes enablement. Unlike the chkPedirAtendente handler, it leaves the checked state
    ''' of chkPedirSenha as it is.
    ''' </summary>
    Public Sub HabilitaCampos()
        Try
            chkPedirSenha.Enabled = chkPedirAtendente.Checked
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Runs each time the form is shown, so reopening it reloads the stored settings and discards
    ''' unsaved edits.
    ''' </summary>
    Private Sub frm_controle_vendas_mesa_cartao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            NovoForm()
        End If
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub

    Private Sub txtLimiteConsumo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLimiteConsumo.KeyPress
        Try
            ' Replaces the typed character with the one the helper returns, judged against the
            ' current text, which limits what can reach CDbl on save.
            e.KeyChar = UtilitariosGlobal.ValidaValorMonetarioDigitacao(e, txtLimiteConsumo.Text)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub chkImprimirFreePass_CheckedChanged(sender As Object, e As EventArgs) Handles chkImprimirFreePass.CheckedChanged
        ValidaFreePass()
    End Sub

    Private Sub chkHabilitarPortaria_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitarPortaria.CheckedChanged
        ValidaPortaria()
    End Sub

    ''' <summary>
    ''' Reapplies the password option's enablement. The outcome depends only on chkPedirAtendente,
    ''' not on this box.
    ''' </summary>
    Private Sub chkAgruparPedido_CheckedChanged(sender As Object, e As EventArgs) Handles chkAgruparPedido.CheckedChanged
        HabilitaCampos()
    End Sub

    ''' <summary>
    ''' Unchecking the attendant request disables the password option and also unchecks it, so
    ''' GravaConfiguracao saves False for it. Checking it again re-enables the option but leaves it
    ''' unchecked.
    ''' </summary>
    Private Sub chkPedirAtendente_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedirAtendente.CheckedChanged
        Dim chk As DevExpress.XtraEditors.CheckEdit = TryCast(sender, DevExpress.XtraEditors.CheckEdit)
        If IsNothing(chk) = False Then
            chkPedirSenha.Enabled = chk.Checked

            If chkPedirSenha.Enabled = False Then
                chkPedirSenha.Checked = False
            End If
        End If
    End Sub
End Class
