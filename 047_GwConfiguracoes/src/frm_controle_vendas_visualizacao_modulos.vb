' Shows and edits which sales modules and panel options are enabled for the current cash register
' configuration. Each time the form becomes visible, the combo boxes are refilled with fixed
' choices and defaults, then overwritten with stored values if a saved configuration loads. The
' Save button copies every control into a fresh configuration object and writes it under the
' register's id. The configuration field is created and released inside each load or save, while
' the license object lives as long as the form. Errors in each step go to the shared error
' recorder instead of being raised.
Imports MireVel
Imports GwUtil

Public Class frm_controle_vendas_visualizacao_modulos

#Region " [ PROPRIEDADE ] "
    Dim configuracao As cls_configuracao
    ''' <summary>
    ''' Filled once in the constructor and read only when saving with the kitchen area selected.
    ''' </summary>
    Dim licenca As GwLicenca.Gw.Licenca
#End Region

#Region " [ CONSTRUTOR ] "
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
        ' License data is fetched once per form instance, so later saves do not pick up license
        ' changes made after the form was built.
        licenca.ObterDadosLicenca()
    End Sub
#End Region

#Region " [ METODOS ] "

#Region " [ NOVO FORM ] "
    ''' <summary>
    ''' Defaults must be set before the stored configuration is read, because loading overwrites
    ''' them; if loading finds nothing, the defaults stay.
    ''' </summary>
    Sub NovoForm()
        Try

            CarregaOpcaoModuloSenha()
            CarregaConfiguracao()

        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
#End Region

#Region " [ CARREGA OPCOES DE MODULOS SENHA ] "
    ''' <summary>
    ''' Each default text matches an item string exactly, because saving compares against these
    ''' literal strings, such as "Nº CONTROLE" and "FULL".
    ''' </summary>
    Sub CarregaOpcaoModuloSenha()
        Try
            cboAreaControlePainel.Properties.Items.Clear()
            Call cboAreaControlePainel.Properties.Items.Add("LOJA")
            Call cboAreaControlePainel.Properties.Items.Add("COZINHA")
            cboAreaControlePainel.Text = "LOJA"

            cboPainelControle.Properties.Items.Clear()

            Call cboPainelControle.Properties.Items.Add("Nº CONTROLE")
            Call cboPainelControle.Properties.Items.Add("Nº PORTAL")
            cboPainelControle.Text = "Nº CONTROLE"

            cboPainelTela.Properties.Items.Clear()
            cboPainelTela.Properties.Items.Add("FULL")
            cboPainelTela.Properties.Items.Add("NORMAL")
            cboPainelTela.Text = "FULL"

            cboPainelSenha.Properties.Items.Clear()
            cboPainelSenha.Properties.Items.Add("BALCAO")
            cboPainelSenha.Properties.Items.Add("DELIVERY")
            cboPainelSenha.Text = "BALCAO"

        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try

    End Sub
#End Region

#Region " [ CARREGA CONFIGURACAO ] "
    Sub CarregaConfiguracao()
        Try
            configuracao = New cls_configuracao()
            configuracao.ObtemIdConfigCx()

            ' The controls change only when the load reports success. Otherwise the combos keep
            ' their defaults, and the check boxes keep whatever state they already had, since
            ' nothing here resets them.
            If configuracao.ControleVendasVisualizacaoModulos.CarregaConfiguracao(configuracao.IdConfigCx) = True Then

                cboAreaControlePainel.Text = configuracao.ControleVendasVisualizacaoModulos.AreaAtendimentoPainel
                ' Only the Controle value shows "Nº CONTROLE"; every other panel value shows "Nº
                ' PORTAL".
                cboPainelControle.Text = IIf(configuracao.ControleVendasVisualizacaoModulos.PainelControle = GwEnum.Enuns.PainelControle.Controle, "Nº CONTROLE", "Nº PORTAL")
                cboPainelTela.Text = configuracao.ControleVendasVisualizacaoModulos.PainelTela.ToString
                cboPainelSenha.Text = configuracao.ControleVendasVisualizacaoModulos.painelModulo

                chkTerminalLancamento.Checked = configuracao.ControleVendasVisualizacaoModulos.TerminalLancamento

                chkBalcaoTeclado.Checked = configuracao.ControleVendasVisualizacaoModulos.BalcaoTelado
                chkBalcaoTouch.Checked = configuracao.ControleVendasVisualizacaoModulos.BalcaoTouch
                chkCartaoTeclado.Checked = configuracao.ControleVendasVisualizacaoModulos.CartaoTeclado
                chkCartaoTouch.Checked = configuracao.ControleVendasVisualizacaoModulos.CartaoTouch
                chkMesaTeclado.Checked = configuracao.ControleVendasVisualizacaoModulos.MesaTeclado
                chkMesaTouch.Checked = configuracao.ControleVendasVisualizacaoModulos.MesaTouch

                chkDeliveryTeclado.Checked = configuracao.ControleVendasVisualizacaoModulos.DeliveryTeclado

                chkBilheteiroIngresso.Checked = configuracao.ControleVendasVisualizacaoModulos.BilheteiroIngresso
                chkBilheteiroServico.Checked = configuracao.ControleVendasVisualizacaoModulos.BilheteiroServico
            End If
            ' The object is released after use, so the field holds nothing between a load and a
            ' save.
            configuracao = Nothing

        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
#End Region

#Region " [ GRAVA CONFIGURACAO ] "
    Sub GravaConfiguracao()
        Try

            configuracao = New cls_configuracao()

            ' The franchise check only warns. The save still goes ahead, and no warning appears
            ' when the franchise list is Nothing.
            If cboAreaControlePainel.Text = "COZINHA" Then
                If Not IsNothing(licenca.Franquias) Then
                    If licenca.Franquias.Count = 0 Then
                        MessageBox.Show("Não existe nenhuma franquia na licença!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If


            configuracao.ControleVendasVisualizacaoModulos.AreaAtendimentoPainel = cboAreaControlePainel.Text
            ' Any text other than exactly "Nº CONTROLE" is stored as Portal. Likewise, any screen
            ' text other than "FULL" is stored as NORMAL.
            configuracao.ControleVendasVisualizacaoModulos.PainelControle = IIf(cboPainelControle.Text = "Nº CONTROLE", GwEnum.Enuns.PainelControle.Controle, GwEnum.Enuns.PainelControle.Portal)
            configuracao.ControleVendasVisualizacaoModulos.PainelTela = IIf(cboPainelTela.Text = "FULL", GwEnum.Enuns.PainelTela.Full, GwEnum.Enuns.PainelTela.NORMAL)

            configuracao.ControleVendasVisualizacaoModulos.painelModulo = cboPainelSenha.Text

            configuracao.ControleVendasVisualizacaoModulos.BalcaoTelado = chkBalcaoTeclado.Checked
            configuracao.ControleVendasVisualizacaoModulos.BalcaoTouch = chkBalcaoTouch.Checked
            configuracao.ControleVendasVisualizacaoModulos.CartaoTeclado = chkCartaoTeclado.Checked
            configuracao.ControleVendasVisualizacaoModulos.CartaoTouch = chkCartaoTouch.Checked
            configuracao.ControleVendasVisualizacaoModulos.MesaTeclado = chkMesaTeclado.Checked
            configuracao.ControleVendasVisualizacaoModulos.MesaTouch = chkMesaTouch.Checked

            configuracao.ControleVendasVisualizacaoModulos.DeliveryTeclado = chkDeliveryTeclado.Checked

            configuracao.ControleVendasVisualizacaoModulos.BilheteiroIngresso = chkBilheteiroIngresso.Checked
            configuracao.ControleVendasVisualizacaoModulos.BilheteiroServico = chkBilheteiroServico.Checked

            configuracao.ControleVendasVisualizacaoModulos.TerminalLancamento = chkTerminalLancamento.Checked

            ' The register id is resolved on this new object just before writing, because the
            ' object created above has not yet looked it up.
            configuracao.ObtemIdConfigCx()

            configuracao.ControleVendasVisualizacaoModulos.GravaConfiguracao(configuracao.IdConfigCx)
            configuracao = Nothing

            ' Reached only if the write returns without an exception; an error jumps to the catch,
            ' and no success message appears.
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
#End Region

#End Region

#Region " [ EVENTOS ] "

    Private Sub frm_controle_vendas_visualizacao_modulos_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Reloading on every show discards any unsaved edits made before the form was hidden.
        If Me.Visible = True Then
            Call NovoForm()
        End If
    End Sub

#End Region

#Region " [ CONTROLES ] "

    ''' <summary>
    ''' The button only triggers the save; validation and messages all happen inside
    ''' GravaConfiguracao.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click

        Call GravaConfiguracao()
    End Sub

#End Region
End Class
