' Loads, edits and saves the delivery settings shown on this form, which come from two stores: the
' configuracaoDll object (its Geral and Caixa groups, saved with GravaDelivery per store and
' cashier) and a cls_configuracao object whose DeliveryConfiguracao is loaded and saved
' separately. CarregaConfiguracao fills the controls from both and should run before
' GravaConfiguracao, since it is the only place in this class that creates configuracaoDll. The
' shared configuracao field is rebuilt fresh at the start of each load, save or printer test, and
' is cleared to Nothing after loading and saving. StatusCopiaImpressao and ValidaOpcaoTaxa switch
' controls on or off from the current choices, and ValidaTesteImpressoraExpedicao checks the
' dispatch printer fields before requesting a test print. Exceptions are passed to
' ErroGeral.GravaErro rather than shown to the user.
Partial Public Class frm_delivery
    Inherits System.Windows.Forms.Form

#Region " VARIAVEIS E OBJETOS "

#End Region

#Region " ROTINAS "

    ''' <summary>
    ''' Fills the controls from two sources: label printer, observation and listing settings come
    ''' from configuracaoDll, while fees, times, layouts and printers come from
    ''' DeliveryConfiguracao. If an exception is thrown partway, it is logged and the controls
    ''' already filled keep their new values while the rest keep their old ones.
    ''' </summary>
    Public Sub CarregaConfiguracao()
        Try

            ' Created only once and then reused, so the same instance is still there when
            ' GravaConfiguracao writes its Geral and Caixa values back.
            If IsNothing(configuracaoDll) Then configuracaoDll = New MireVel.Configuracao.Funcoes

            ' Must run before any Geral or Caixa property is read below.
            configuracaoDll.ObterConfiguracao(0)

            'cria objeto 
            configuracao = New cls_configuracao

            ' A False result means no delivery settings could be loaded, so the Else branch puts
            ' neutral defaults into the fee, time and copy printer fields instead.
            If configuracao.DeliveryConfiguracao.CarregaConfiguracao Then

                chkNaoExibirObs.Checked = configuracaoDll.Geral.DeliveryNaoExibirObsExpedicao

                chkNaoControlarAreaAtendimento.Checked = configuracaoDll.Geral.DeliveryNaoControlaAreaAtendimento

                chkEtiqueta.Checked = configuracaoDll.Caixa.Etiquetadora

                ' Only ELGIN_L42_PRO has a display name here; any other model leaves the combo
                ' text as it was.
                Select Case configuracaoDll.Caixa.EtiquetadoraModelo

                    Case GwEnum.Enuns.ModeloEtiquetadora.ELGIN_L42_PRO

                        cboEtiquetaModelo.Text = "ELGIN L42 PRO"

                End Select

                cboEtiquetaImpressora.Text = configuracaoDll.Caixa.EtiquetadoraImpressora

                cboEtiquetaVias.Text = configuracaoDll.Caixa.EtiquetadoraVias

                chkTaxaCupomFiscalAcrescimo.Checked = configuracaoDll.Geral.TaxaEntregaEmitirAcrescimo

                cboLayoutExpedicao.Text = configuracao.DeliveryConfiguracao.DeliveryLayoutExpedicao

                cboLayoutPedido.Text = configuracao.DeliveryConfiguracao.DeliveryLayoutPedido

                cboLayoutListagemPedidos.Text = configuracaoDll.Geral.DeliveryLayoutListaPedidos

                ' With True, the stored fee option is turned into its display text;
                ' GravaConfiguracao calls the same helper with False to turn the combo text back
                ' into a stored value.
                cmbOpcaoTaxa.Text = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, configuracao.DeliveryConfiguracao.OpcaoTaxaEntrega, "")

                txtValorTaxa.Text = configuracao.DeliveryConfiguracao.ValorTaxa

                txtTempoEntrega.Text = configuracao.DeliveryConfiguracao.TempoEntrega

                txtTempoLimiteAviso.Text = configuracao.DeliveryConfiguracao.TempoLimiteAviso

                cboColunas.Text = configuracao.DeliveryConfiguracao.Colunas

                cmbTipoComunicacaoExpedicao.Text = configuracao.DeliveryConfiguracao.TipoComunicacaoExpedicao

                ' Same True/False convention: True maps the stored model code to its name, and the
                ' save path passes False with the combo text to get the code back.
                cmbModeloImpressoraExpedicao.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.DeliveryConfiguracao.ModeloImpressoraExpedicao, "")


                cmbViasImpressoraExpedicao.Text = configuracao.DeliveryConfiguracao.ViasImpressoraExpedicao

                cmbEnderecoIpImpressoraExpedicao.Text = configuracao.DeliveryConfiguracao.EnderecoIpImpressoraExpedicao

                cmbBipImpressoraExpedicao.Text = configuracao.DeliveryConfiguracao.BipImpressoraExpedicao

                cmbEspacamentoExpedicao.Text = configuracao.DeliveryConfiguracao.EspacamentoImpressoraExpedicao

                chkAtivarImpressoraCopiaExpedicao.Checked = configuracao.DeliveryConfiguracao.AtivarImpressoraCopiaExpedicao

                cmbTipoComunicacaoCopia.Text = configuracao.DeliveryConfiguracao.TipoComunicacaoCopia

                'chama rotina para alterar status dos campos da impressora de copia
                StatusCopiaImpressao()

                cmbModeloImpressoraCopia.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.DeliveryConfiguracao.ModeloImpressoraCopiaExpedicao, "")


                cmbViasImpressoraCopia.Text = configuracao.DeliveryConfiguracao.ViasImpressoraCopiaExpedicao

                cmbEnderecoIpImpressoraCopia.Text = configuracao.DeliveryConfiguracao.EnderecoIpPortaComImpressoraCopiaExpedicao

                cmbBipImpressoraCopia.Text = configuracao.DeliveryConfiguracao.BipImpressoraCopiaExpedicao

                cmbEspacamentoCopia.Text = configuracao.DeliveryConfiguracao.EspacamentoImpressoraCopiaExpedicao

                chkCobrarPizzaPelaMaior.Checked = configuracao.DeliveryConfiguracao.CobrarPizzaPelaMaior

                chkImprimirComprovanteMotoboy.Checked = configuracao.DeliveryConfiguracao.ImprimirComprovanteMotoboy

                chkImprimirExpedicaoNaFinalizacao.Checked = configuracao.DeliveryConfiguracao.ImprimirExpedicaoNaFinalizacao

                chkNaoImprimirExpedicaoNaExpedicao.Checked = configuracao.DeliveryConfiguracao.NaoImprimirExpedicaoNaExpedicao

                chkImprimirExpedicaoNaBaixa.Checked = configuracao.DeliveryConfiguracao.ImprimirExpedicaoNaBaixa

                chkTrabalharTabelaPreco.Checked = configuracao.DeliveryConfiguracao.TrabalharComTabelaPreco

                chkManterTabelaSelecionada.Checked = configuracao.DeliveryConfiguracao.ManterTabelaSelecionada

                chkNaoDespacharMktPlace.Checked = configuracaoDll.Geral.DeliveryNaoDespacharNoMktplace

            Else

                cmbOpcaoTaxa.Text = "Valor Fixo"

                txtValorTaxa.Text = 0

                txtTempoEntrega.Text = 0

                txtTempoLimiteAviso.Text = 0

                chkAtivarImpressoraCopiaExpedicao.Checked = False

            End If

            ' Released after loading; each method that needs configuracao creates its own
            ' instance.
            configuracao = Nothing

        Catch ex As Exception

            ErroGeral.GravaErro(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Enables the copy printer controls and its test button when the copy checkbox is ticked and
    ''' disables them when it is not, so they always follow the checkbox state.
    ''' </summary>
    Public Sub StatusCopiaImpressao()
        Try
            If chkAtivarImpressoraCopiaExpedicao.Checked Then

                cmbModeloImpressoraCopia.Enabled = True

                cmbViasImpressoraCopia.Enabled = True

                cmbEnderecoIpImpressoraCopia.Enabled = True

                cmbBipImpressoraCopia.Enabled = True

                cmbEspacamentoCopia.Enabled = True

                btnTestImpressoraCopia.Enabled = True

                cmbTipoComunicacaoCopia.Enabled = True

            Else

                cmbModeloImpressoraCopia.Enabled = False

                cmbViasImpressoraCopia.Enabled = False

                cmbEnderecoIpImpressoraCopia.Enabled = False

                cmbBipImpressoraCopia.Enabled = False

                cmbEspacamentoCopia.Enabled = False

                btnTestImpressoraCopia.Enabled = False

                cmbTipoComunicacaoCopia.Enabled = False

            End If

        Catch ex As Exception

            ErroGeral.GravaErro(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Only the fixed-value and percentage options let the fee value be typed; "Km" instead enables
    ''' the per-km registration button on form_configuracao. Text matching none of the four options
    ''' leaves both controls unchanged.
    ''' </summary>
    Public Sub ValidaOpcaoTaxa()

        Try

            If cmbOpcaoTaxa.Text = "Valor Fixo" Then

                txtValorTaxa.Enabled = True

                form_configuracao.btnDeliveryCadastroKM.Enabled = False

            ElseIf cmbOpcaoTaxa.Text = "Porcentagem" Then

                txtValorTaxa.Enabled = True

                form_configuracao.btnDeliveryCadastroKM.Enabled = False

            ElseIf cmbOpcaoTaxa.Text = "Km" Then

                txtValorTaxa.Enabled = False

                form_configuracao.btnDeliveryCadastroKM.Enabled = True

            ElseIf cmbOpcaoTaxa.Text = "Zoneamento" Then

                txtValorTaxa.Enabled = False

                form_configuracao.btnDeliveryCadastroKM.Enabled = False

            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the column count first, so invalid input returns before anything is written. Then
    ''' it saves the Geral and Caixa values through configuracaoDll, and after that the
    ''' DeliveryConfiguracao values under the id from ObtemIdConfiguracao. Pass exibirMsg as False
    ''' to save without the success message.
    ''' </summary>
    Public Sub GravaConfiguracao(Optional ByVal exibirMsg As Boolean = True)

        Try

            'cria objeto 
            configuracao = New cls_configuracao

            If IsNothing(LicencaGw) Then LicencaGw = New GwLicenca.Gw.Licenca

            'faz a validaçao da licença
            If LicencaGw.Cliente.Count = 0 Then LicencaGw.ObterDadosLicenca()

            If IsNumeric(cboColunas.Text) = False Then

                MessageBox.Show("Colunas informada inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)

                cboColunas.Focus()

                Exit Sub

            End If

            ' Only numbers above 30 pass: "30" is rejected with the message, "40" continues.
            If Not CInt(cboColunas.Text) > 30 Then

                MessageBox.Show("Colunas informada inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)

                cboColunas.Focus()

                Exit Sub

            End If

            ' Relies on configuracaoDll having been created by CarregaConfiguracao.
            configuracaoDll.Caixa.Etiquetadora = chkEtiqueta.Checked

            Select Case cboEtiquetaModelo.Text

                ' Both the short and full names map to the same model; any other text leaves the
                ' stored model unchanged.
                Case "ELGIN", "ELGIN L42 PRO"

                    configuracaoDll.Caixa.EtiquetadoraModelo = GwEnum.Enuns.ModeloEtiquetadora.ELGIN_L42_PRO

            End Select

            configuracaoDll.Geral.DeliveryNaoExibirObsExpedicao = chkNaoExibirObs.Checked

            configuracaoDll.Caixa.EtiquetadoraImpressora = cboEtiquetaImpressora.Text

            configuracaoDll.Caixa.EtiquetadoraVias = cboEtiquetaVias.Text

            configuracaoDll.Geral.DeliveryNaoControlaAreaAtendimento = chkNaoControlarAreaAtendimento.Checked

            configuracaoDll.Geral.ExpedicaoSemProdutoZero = chkPrecoZeroExpedicao.Checked

            configuracaoDll.Geral.DeliveryLayoutListaPedidos = cboLayoutListagemPedidos.Text

            configuracaoDll.GravaDelivery(LicencaGw.Cliente(0).DadosFiscais.IdLoja, LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa)

            ' Each branch calls the helper with False, so it is the combo text, not the enum
            ' argument, that is passed for conversion.
            Select Case cmbOpcaoTaxa.Text

                'Valor Fixo
                Case "Valor Fixo"
                    configuracao.DeliveryConfiguracao.OpcaoTaxaEntrega = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(False, OpcaoTaxaEntrega.Valor_Fixo, cmbOpcaoTaxa.Text)

                    'Porcentagem
                Case "Porcentagem"
                    configuracao.DeliveryConfiguracao.OpcaoTaxaEntrega = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(False, OpcaoTaxaEntrega.Valor_Fixo, cmbOpcaoTaxa.Text)

                    'KM
                Case "Km"
                    configuracao.DeliveryConfiguracao.OpcaoTaxaEntrega = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(False, OpcaoTaxaEntrega.Valor_Fixo, cmbOpcaoTaxa.Text)

                    'Zoneamento
                Case "Zoneamento"
                    configuracao.DeliveryConfiguracao.OpcaoTaxaEntrega = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(False, OpcaoTaxaEntrega.Valor_Fixo, cmbOpcaoTaxa.Text)

            End Select

            configuracao.DeliveryConfiguracao.TaxaEmissaoCupomAcrescimo = chkTaxaCupomFiscalAcrescimo.Checked

            ' Text that is not numeric is stored as 0, e.g. "abc" gives 0; the same rule applies
            ' to the two time fields below.
            configuracao.DeliveryConfiguracao.ValorTaxa = IIf(IsNumeric(txtValorTaxa.Text), txtValorTaxa.Text, 0)

            configuracao.DeliveryConfiguracao.TempoEntrega = IIf(IsNumeric(txtTempoEntrega.Text), txtTempoEntrega.Text, 0)

            configuracao.DeliveryConfiguracao.TempoLimiteAviso = IIf(IsNumeric(txtTempoLimiteAviso.Text), txtTempoLimiteAviso.Text, 0)

            configuracao.DeliveryConfiguracao.Colunas = cboColunas.Text

            configuracao.DeliveryConfiguracao.TipoComunicacaoExpedicao = cmbTipoComunicacaoExpedicao.Text

            configuracao.DeliveryConfiguracao.ModeloImpressoraExpedicao = configuracaoDll.ObterNomeModeloImpressora(False, 0, cmbModeloImpressoraExpedicao.Text)

            configuracao.DeliveryConfiguracao.ViasImpressoraExpedicao = cmbViasImpressoraExpedicao.Text

            configuracao.DeliveryConfiguracao.EnderecoIpImpressoraExpedicao = cmbEnderecoIpImpressoraExpedicao.Text

            configuracao.DeliveryConfiguracao.BipImpressoraExpedicao = cmbBipImpressoraExpedicao.Text

            configuracao.DeliveryConfiguracao.EspacamentoImpressoraExpedicao = cmbEspacamentoExpedicao.Text

            configuracao.DeliveryConfiguracao.AtivarImpressoraCopiaExpedicao = chkAtivarImpressoraCopiaExpedicao.Checked

            configuracao.DeliveryConfiguracao.TipoComunicacaoCopia = cmbTipoComunicacaoCopia.Text

            ' An empty model combo skips the conversion, leaving the property as the new
            ' cls_configuracao object holds it.
            If cmbModeloImpressoraCopia.Text <> "" Then configuracao.DeliveryConfiguracao.ModeloImpressoraCopiaExpedicao = configuracaoDll.ObterNomeModeloImpressora(False, 0, cmbModeloImpressoraCopia.Text)

            configuracao.DeliveryConfiguracao.ViasImpressoraCopiaExpedicao = cmbViasImpressoraCopia.Text

            configuracao.DeliveryConfiguracao.EnderecoIpPortaComImpressoraCopiaExpedicao = cmbEnderecoIpImpressoraCopia.Text

            configuracao.DeliveryConfiguracao.BipImpressoraCopiaExpedicao = cmbBipImpressoraCopia.Text

            configuracao.DeliveryConfiguracao.EspacamentoImpressoraCopiaExpedicao = cmbEspacamentoCopia.Text

            configuracao.DeliveryConfiguracao.CobrarPizzaPelaMaior = chkCobrarPizzaPelaMaior.Checked

            configuracao.DeliveryConfiguracao.NaoExibirObsNoLancamento = chkCobrarPizzaPelaMaior.Checked

            configuracao.DeliveryConfiguracao.ImprimirComprovanteMotoboy = chkImprimirComprovanteMotoboy.Checked

            configuracao.DeliveryConfiguracao.ImprimirExpedicaoNaFinalizacao = chkImprimirExpedicaoNaFinalizacao.Checked

            configuracao.DeliveryConfiguracao.NaoImprimirExpedicaoNaExpedicao = chkNaoImprimirExpedicaoNaExpedicao.Checked

            configuracao.DeliveryConfiguracao.ImprimirExpedicaoNaBaixa = chkImprimirExpedicaoNaBaixa.Checked

            configuracao.DeliveryConfiguracao.TrabalharComTabelaPreco = chkTrabalharTabelaPreco.Checked

            configuracao.DeliveryConfiguracao.ManterTabelaSelecionada = chkManterTabelaSelecionada.Checked

            configuracao.DeliveryConfiguracao.NaoDespacharNoMktplace = chkNaoDespacharMktPlace.Checked

            configuracao.DeliveryConfiguracao.DeliveryLayoutExpedicao = cboLayoutExpedicao.Text

            configuracao.DeliveryConfiguracao.DeliveryLayoutPedido = cboLayoutPedido.Text

            ' The id has to be fetched before the delivery settings are saved, because
            ' GravaDeliveryConfiguracao is keyed by it.
            configuracao.ObtemIdConfiguracao()

            configuracao.DeliveryConfiguracao.GravaDeliveryConfiguracao(configuracao.IdConfiguracao)

            configuracao = Nothing

            If exibirMsg Then MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")

            ' Focus goes back to the fee option so another edit can start there after a save.
            cmbOpcaoTaxa.Focus()

        Catch ex As Exception

            ErroGeral.GravaErro(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Handles only two communication types. "DLL (PADRÃO)" needs both a model and an IP/COM
    ''' address, while "SPOOL (WINDOWS)" needs only a printer chosen in the address combo. Any other
    ''' text does nothing. In both valid cases a test request is sent for the dispatch sector and a
    ''' confirmation is shown once the call returns.
    ''' </summary>
    Public Sub ValidaTesteImpressoraExpedicao()

        Try

            If cmbTipoComunicacaoExpedicao.Text = "DLL (PADRÃO)" Then

                If cmbModeloImpressoraExpedicao.Text = "" Then

                    MsgBox("Informe o Modelo da Impressora!", vbInformation, "Gw")

                    cmbModeloImpressoraExpedicao.Focus()

                    Exit Sub

                End If

                If cmbEnderecoIpImpressoraExpedicao.Text = "" Then

                    MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbInformation, "Gw")

                    cmbEnderecoIpImpressoraExpedicao.Focus()

                    Exit Sub

                End If

                configuracao = New cls_configuracao

                ' The request passes no printer fields from the form, only the dispatch sector,
                ' external origin and test operation, with an empty final argument.
                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(MireVel.SetorOperacaoImpressaoEnum.Expedicao, MireVel.SetorSolicitacaoImpressaoEnum.Externo, MireVel.OperacaoSolicitadaImpressaoEnum.TesteImpressora, "")

                MsgBox("Solicitação enviada com sucesso!", vbInformation, "Gw")

            ElseIf cmbTipoComunicacaoExpedicao.Text = "SPOOL (WINDOWS)" Then

                ' For spooled printing the address combo holds the Windows printer name, so it is
                ' the only required field.
                If cmbEnderecoIpImpressoraExpedicao.Text = "" Then

                    MsgBox("Selecione a Impressora!", vbInformation, "Gw")

                    cmbEnderecoIpImpressoraExpedicao.Focus()

                    Exit Sub

                End If

                configuracao = New cls_configuracao

                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(MireVel.SetorOperacaoImpressaoEnum.Expedicao, MireVel.SetorSolicitacaoImpressaoEnum.Externo, MireVel.OperacaoSolicitadaImpressaoEnum.TesteImpressora, "")

                MsgBox("Solicitação enviada com sucesso!", vbInformation, "Gw")

            End If

        Catch ex As Exception

            ErroGeral.GravaErro(ex)

        End Try

    End Sub

#End Region

End Class
