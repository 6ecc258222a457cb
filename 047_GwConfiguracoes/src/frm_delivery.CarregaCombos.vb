' Builds the option lists of a delivery settings form and then loads its saved settings.
' NovoFormLoad calls PreencheCombos first, so every combo already has its items and defaults
' before CarregaConfiguracao runs and HabilitaEtiquetadora follows. After that it sets the delete
' and save buttons on the shared form_configuracao. Both methods send any exception to
' ErroGeral.GravaErro instead of rethrowing it, so one failing step silently skips the steps after
' it.
Partial Public Class frm_delivery
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub NovoFormLoad()
        ' If any earlier step throws, the button states below are never set.
        Try
            PreencheCombos()
            CarregaConfiguracao()
            HabilitaEtiquetadora()
            ' Delete is turned off and save turned on.
            form_configuracao.btnExcluir.Enabled = False
            form_configuracao.btnGravar.Enabled = True
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub PreencheCombos()
        Try
            ' The printer column choices come from configuracaoDll, not from this form.
            configuracaoDll.ColunasDisponiveisImpressoras(cboColunas, True)

            'layout expedicao
            cboLayoutExpedicao.Properties.Items.Clear()

            ' Fixed layout names; the selected text then defaults to the first one.
            cboLayoutExpedicao.Properties.Items.Add("LAYOUT1")
            cboLayoutExpedicao.Properties.Items.Add("LAYOUT2")
            cboLayoutExpedicao.Properties.Items.Add("LAYOUT3")
            cboLayoutExpedicao.Properties.Items.Add("LAYOUT4")
            cboLayoutExpedicao.Text = "LAYOUT1"

            'layout pedido
            cboLayoutPedido.Properties.Items.Clear()
            cboLayoutPedido.Properties.Items.Add("LAYOUT1")
            cboLayoutPedido.Properties.Items.Add("LAYOUT2")
            cboLayoutPedido.Text = "LAYOUT1"

            'etiquetadora / impressoras
            cboEtiquetaVias.Properties.Items.Clear()
            ' The copy counts go in as integers 1 to 10, but the default is set through Text as
            ' the string "1".
            For i = 1 To 10
                cboEtiquetaVias.Properties.Items.Add(i)
            Next
            cboEtiquetaVias.Text = "1"
            configuracaoDll.ModeloEtiquetadoras(cboEtiquetaModelo)

            cboEtiquetaImpressora.Properties.Items.Clear()
            ' The combo is cleared first, so reloading the form does not list installed Windows
            ' printers twice.
            ObtemImpressorasWindows(cboEtiquetaImpressora)
            ' Four fee modes are added in this order: fixed value, percentage, km and zoning.
            ' Unlike the other combos, no default is chosen here.
            cmbOpcaoTaxa.Properties.Items.Clear()
            cmbOpcaoTaxa.Properties.Items.Add(UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, OpcaoTaxaEntrega.Valor_Fixo, ""))
            cmbOpcaoTaxa.Properties.Items.Add(UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, OpcaoTaxaEntrega.Porcentagem, ""))
            cmbOpcaoTaxa.Properties.Items.Add(UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, OpcaoTaxaEntrega.Km, ""))
            cmbOpcaoTaxa.Properties.Items.Add(UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, OpcaoTaxaEntrega.Zoneamento, ""))


            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloImpressoraExpedicao, True)

            ' Expedition and copy printers each get the same two communication modes, defaulting
            ' to the DLL one.
            cmbTipoComunicacaoExpedicao.Properties.Items.Clear()
            cmbTipoComunicacaoExpedicao.Properties.Items.Add("DLL (PADRÃO)")
            cmbTipoComunicacaoExpedicao.Properties.Items.Add("SPOOL (WINDOWS)")
            cmbTipoComunicacaoExpedicao.Text = "DLL (PADRÃO)"


            cmbTipoComunicacaoCopia.Properties.Items.Clear()
            cmbTipoComunicacaoCopia.Properties.Items.Add("DLL (PADRÃO)")
            cmbTipoComunicacaoCopia.Properties.Items.Add("SPOOL (WINDOWS)")
            cmbTipoComunicacaoCopia.Text = "DLL (PADRÃO)"

            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloImpressoraCopia, True)

            cmbEnderecoIpImpressoraExpedicao.Properties.Items.Clear()
            cmbEnderecoIpImpressoraCopia.Properties.Items.Clear()

            ' Both address combos are filled from the same source, so they start with identical
            ' choices.
            ObtemImpressorasPadrao(cmbEnderecoIpImpressoraExpedicao)
            ObtemImpressorasPadrao(cmbEnderecoIpImpressoraCopia)

            cmbViasImpressoraExpedicao.Properties.Items.Clear()
            cmbViasImpressoraCopia.Properties.Items.Clear()


            ' Copies and spacing both range from 1 to 9. The Integer 1 given to Text is converted
            ' to "1".
            For i = 1 To 9
                cmbViasImpressoraExpedicao.Properties.Items.Add(i)
                cmbViasImpressoraCopia.Properties.Items.Add(i)
            Next

            cmbViasImpressoraExpedicao.Text = 1
            cmbViasImpressoraCopia.Text = 1

            cmbBipImpressoraExpedicao.Properties.Items.Clear()
            cmbBipImpressoraExpedicao.Properties.Items.Add("SIM")
            cmbBipImpressoraExpedicao.Properties.Items.Add("NÃO")
            cmbBipImpressoraExpedicao.Text = "SIM"

            cmbBipImpressoraCopia.Properties.Items.Clear()
            cmbBipImpressoraCopia.Properties.Items.Add("SIM")
            cmbBipImpressoraCopia.Properties.Items.Add("NÃO")
            cmbBipImpressoraCopia.Text = "SIM"

            cmbEspacamentoExpedicao.Properties.Items.Clear()
            cmbEspacamentoCopia.Properties.Items.Clear()

            For i = 1 To 9
                cmbEspacamentoExpedicao.Properties.Items.Add(i)
                cmbEspacamentoCopia.Properties.Items.Add(i)
            Next

            cmbEspacamentoExpedicao.Text = 1
            cmbEspacamentoCopia.Text = 1

            cboLayoutListagemPedidos.Properties.Items.Clear()
            cboLayoutListagemPedidos.Properties.Items.Add("LAYOUT 1")
            cboLayoutListagemPedidos.Properties.Items.Add("LAYOUT 2")
            ' Index 0 picks "LAYOUT 1", which, unlike the names above, has a space.
            cboLayoutListagemPedidos.SelectedIndex = 0

        Catch ex As Exception
            ' Combos filled before the failing call keep their items; the ones after it stay
            ' empty.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
End Class
