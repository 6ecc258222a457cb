' Option Compare Text makes every string comparison here case-insensitive, including the Select
' Case matches on combo text. The code works in two steps. CarregaCampos loads a fiscal group
' through cadastro.Produtos.GrupoFiscal and copies its values into the form's combos, text boxes
' and checkboxes. CarregaPainelPisCofins then reads the PIS or COFINS group text and nests a rate
' sub-form and a base-of-calculation sub-form into pnlPis or pnlCofins. The sub-form fields are
' created on first use and then reused, so the checkbox values CarregaCampos writes into them are
' the ones shown when the panel is built. LimpaPainel empties the panels, the group combos and a
' set of field references.
Option Compare Text

Imports DevExpress.XtraGrid.Views.Grid
Imports GwEnum
Imports GwUtil
Imports CytaRio
Imports DevExpress.XtraEditors

Partial Public Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' An Optional Boolean defaulting to Nothing is False, so a call without arguments builds the
    ''' COFINS panel. Only an explicit True builds the PIS panel.
    ''' </summary>
    Public Sub CarregaPainelPisCofins(Optional carregaPainelPis As Boolean = Nothing)
        Try

            If carregaPainelPis Then
                ' The PIS sub-forms are created only when absent and are kept in fields
                ' afterwards. Values entered in them therefore survive repeated calls.
                If IsNothing(frmAliquotaPis) Then
                    frmAliquotaPis = New frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99
                End If

                If IsNothing(frmBaseCalculoPis) Then
                    frmBaseCalculoPis = New frm_cadastro_grupo_fiscal_base_calculo
                End If

                ' Each of the four matching group texts loads the same two forms. Any other text,
                ' including an empty one after LimpaPainel, loads nothing and leaves pnlPis as it
                ' was. Even then, the lines after the Select still run.
                Select Case cmbGrupoPis.Text
                    Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))"
                        ' The order matters: the base-of-calculation form is placed inside the
                        ' rate form's pnlBaseCalculo first, and then the rate form is placed in
                        ' pnlPis.
                        CarregaPainel(frmAliquotaPis.pnlBaseCalculo, frmBaseCalculoPis)
                        CarregaPainel(pnlPis, frmAliquotaPis)
                    Case "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))"
                        CarregaPainel(frmAliquotaPis.pnlBaseCalculo, frmBaseCalculoPis)
                        CarregaPainel(pnlPis, frmAliquotaPis)
                    Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"
                        CarregaPainel(frmAliquotaPis.pnlBaseCalculo, frmBaseCalculoPis)
                        CarregaPainel(pnlPis, frmAliquotaPis)
                    Case "99=Outras Operações"
                        CarregaPainel(frmAliquotaPis.pnlBaseCalculo, frmBaseCalculoPis)
                        CarregaPainel(pnlPis, frmAliquotaPis)
                End Select
                ' The base-of-calculation form is hidden after every call, whether or not a case
                ' matched. It stays part of the rate form's panel.
                frmBaseCalculoPis.Visible = False

                ' The raw combo text is passed on, so the method named here receives the same full
                ' string the Select tested.
                AtribuiControlesGenetricosPis(cmbGrupoPis.Text)
            Else
                ' COFINS uses its own pair of sub-form instances, separate from the PIS pair, so
                ' the two taxes never share checkbox or rate state.
                If IsNothing(frmAliquotaCofins) Then
                    frmAliquotaCofins = New frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99
                End If

                If IsNothing(frmBaseCalculoCofins) Then
                    frmBaseCalculoCofins = New frm_cadastro_grupo_fiscal_base_calculo
                End If

                ' This mirrors the PIS branch. Only the four listed texts nest the forms into
                ' pnlCofins.
                Select Case cmbGrupoCofins.Text
                    Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))"
                        CarregaPainel(frmAliquotaCofins.pnlBaseCalculo, frmBaseCalculoCofins)
                        CarregaPainel(pnlCofins, frmAliquotaCofins)
                    Case "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))"
                        CarregaPainel(frmAliquotaCofins.pnlBaseCalculo, frmBaseCalculoCofins)
                        CarregaPainel(pnlCofins, frmAliquotaCofins)
                    Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"
                        CarregaPainel(frmAliquotaCofins.pnlBaseCalculo, frmBaseCalculoCofins)
                        CarregaPainel(pnlCofins, frmAliquotaCofins)
                    Case "99=Outras Operações"
                        CarregaPainel(frmAliquotaCofins.pnlBaseCalculo, frmBaseCalculoCofins)
                        CarregaPainel(pnlCofins, frmAliquotaCofins)
                End Select
                ' As in the PIS branch, the base-of-calculation form is hidden regardless of which
                ' case matched.
                frmBaseCalculoCofins.Visible = False

                AtribuiControlesGenericosCofins(cmbGrupoCofins.Text)
            End If

        Catch ex As Exception
            ' Exceptions are logged through GravaErroGeral under ModuloSistema.Geral and not
            ' rethrown, so the caller continues as if the panel loaded.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try

    End Sub


    Public Sub LimpaPainel()
        Try


            ' Removing the panel contents drops the nested sub-forms from view. The sub-form
            ' instances themselves stay in their fields for reuse.
            pnlIcms.Controls.Clear()
            pnlPis.Controls.Clear()
            pnlCofins.Controls.Clear()


            ' Empty group texts match no case in CarregaPainelPisCofins or in CarregaCampos's ICMS
            ' Select, so a later load starts from a blank selection.
            cmbGrupoIcms.Text = ""
            cmbGrupoCofins.Text = ""
            cmbGrupoPis.Text = ""

            ' Only the field references are set to Nothing here. From then on these names refer to
            ' no control until something assigns them again.
            txtAliquotaImposto = Nothing
            txtPercentualReducaoBaseCalculo = Nothing
            txtPercentualDiferenciamento = Nothing
            txtFundoCombatePobreza = Nothing
            txtFundoCombatePobrezaRetidoSt = Nothing
            txtvalorAdicionadoIcms = Nothing
            txtPercentualReducaoBaseCalculoSt = Nothing
            txtAliquotaImpostoIcms = Nothing
            cmbCfopDentro = Nothing
            cmbCfopFora = Nothing
            cmbNaturezaOperacao = Nothing
            cmbMotivoDezoneracao = Nothing
            memMensagemObrigatoria = Nothing
            txtAliquotaImpostoPis = Nothing
            txtAliquotaImpostoCofins = Nothing
        Catch ex As Exception
            ' Failures are logged and swallowed, so a partial clear is possible if an earlier step
            ' throws.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub


    Public Sub CarregaCampos()
        Try

            ' The panels are cleared before anything is loaded, so sub-forms from the previously
            ' selected group never linger next to the new values.
            pnlCofins.Controls.Clear()
            pnlIcms.Controls.Clear()
            pnlPis.Controls.Clear()

            ' SelectedIndex 0 or above means an existing category is selected, so the form
            ' switches to edit mode. At -1, nothing is selected: the form switches to insert mode,
            ' clears its fields and stops before loading anything.
            If cmbCategoria.SelectedIndex >= 0 Then
                AcoesBotoesFomulario(OperacoesFormularioEnum.ALTERAR)
            Else
                AcoesBotoesFomulario(OperacoesFormularioEnum.INSERIR)
                LimparCampos(True)
                Exit Sub
            End If

            ' An empty category text skips the load even in edit mode. The panels then stay empty
            ' from the Clear calls above.
            If cmbCategoria.Text <> "" Then
                ' When the NFe/SAT radio group's EditValue is True, the group is loaded as NFCE
                ' keyed by store and destination state. Otherwise it is loaded as NFE keyed by
                ' origin and destination state. Each key property is set before CarregaVariaveis
                ' is called, and the results are then read back from the same GrupoFiscal object.
                If rdoGrpNfeSat.EditValue = True Then
                    cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFCE
                    cadastro.Produtos.GrupoFiscal.Categoria = cmbCategoria.Text
                    cadastro.Produtos.GrupoFiscal.IdLoja = idlojaCadastro
                    cadastro.Produtos.GrupoFiscal.UfDestino = cmbEstadoDestino.Text
                    cadastro.Produtos.GrupoFiscal.Categoria = cmbCategoria.Text
                    cadastro.Produtos.GrupoFiscal.CarregaVariaveis()
                Else
                    cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFE
                    cadastro.Produtos.GrupoFiscal.UfOrigem = cmbEstadoOrigem.Text
                    cadastro.Produtos.GrupoFiscal.UfDestino = cmbEstadoDestino.Text
                    cadastro.Produtos.GrupoFiscal.Categoria = cmbCategoria.Text
                    cadastro.Produtos.GrupoFiscal.CarregaVariaveis()

                End If

                ' Each combo is blanked before it gets the loaded text. The assignment is then a
                ' real text change even when the stored value equals the one already displayed.
                cmbGrupoIcms.Text = ""
                cmbGrupoPis.Text = ""
                cmbGrupoCofins.Text = ""
                cmbGrupoIcms.Text = cadastro.Produtos.GrupoFiscal.GrupoIcmsTexto
                cmbGrupoPis.Text = cadastro.Produtos.GrupoFiscal.GrupoPisTexto
                cmbGrupoCofins.Text = cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto
                ' The PIS and COFINS rates go straight into their text boxes. The combos only
                ' select a group; they do not supply these values.
                txtAliquotaImpostoPis.Text = cadastro.Produtos.GrupoFiscal.Pis_pPIS
                txtAliquotaImpostoCofins.Text = cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS


                ' Origin and destination are written back from the loaded group, so the combos
                ' show what CarregaVariaveis resolved and not only what was typed.
                cmbEstadoOrigem.Text = cadastro.Produtos.GrupoFiscal.UfOrigem
                cmbEstadoDestino.Text = cadastro.Produtos.GrupoFiscal.UfDestino
                chkIcmsInterestadual.Checked = cadastro.Produtos.GrupoFiscal.Interestadual
                txtAliquotaDestino.Text = cadastro.Produtos.GrupoFiscal.InterestadualAliquotaDestino
                cmbAliquotaEnvolvidas.Text = cadastro.Produtos.GrupoFiscal.InterestadualAliquotaEnvolvida
                cmbAliquotaProvisorio.Text = cadastro.Produtos.GrupoFiscal.InterestadualAliquotaProvisoria

                memMensagemObrigatoria.Text = cadastro.Produtos.GrupoFiscal.MensagemObrigatoriaNfe
                cmbNaturezaOperacao.Text = cadastro.Produtos.GrupoFiscal.NaturezaOperacao
                cmbCfopDentro.Text = cadastro.Produtos.GrupoFiscal.CfopDentroEstado
                cmbCfopFora.Text = cadastro.Produtos.GrupoFiscal.CfopForaEstado
                txtFundoCombatePobreza.Text = cadastro.Produtos.GrupoFiscal.PFCP
                txtFundoCombatePobrezaRetidoSt.Text = cadastro.Produtos.GrupoFiscal.pFCPST

                ' The ICMS base-of-calculation form is created on demand, so its four checkboxes
                ' exist before they are set.
                If IsNothing(form_cadastro_grupo_fiscal_base_calculo) Then
                    form_cadastro_grupo_fiscal_base_calculo = New frm_cadastro_grupo_fiscal_base_calculo
                End If

                form_cadastro_grupo_fiscal_base_calculo.chkAdicionarAcrescimo.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoAcrescimo
                form_cadastro_grupo_fiscal_base_calculo.chkAdicionarFrete.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoFrete
                form_cadastro_grupo_fiscal_base_calculo.chkAdicionarIpi.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoIcmsIpi
                form_cadastro_grupo_fiscal_base_calculo.chkAdicionarSeguro.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoIcmsSeguro


                ' These checkboxes belong to the same instance that CarregaPainelPisCofins later
                ' nests into the PIS panel. Loading them here makes the stored options appear once
                ' that panel is built.
                If IsNothing(frmBaseCalculoPis) Then
                    frmBaseCalculoPis = New frm_cadastro_grupo_fiscal_base_calculo
                End If

                frmBaseCalculoPis.chkAdicionarAcrescimo.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoPisAcrescimo
                frmBaseCalculoPis.chkAdicionarFrete.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoPisFrete
                frmBaseCalculoPis.chkAdicionarIpi.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoPisIpi
                frmBaseCalculoPis.chkAdicionarSeguro.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoPisSeguro


                ' The COFINS form gets its own four flags from the COFINS-specific properties.
                If IsNothing(frmBaseCalculoCofins) Then
                    frmBaseCalculoCofins = New frm_cadastro_grupo_fiscal_base_calculo
                End If
                frmBaseCalculoCofins.chkAdicionarAcrescimo.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsAcrescimo
                frmBaseCalculoCofins.chkAdicionarFrete.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsFrete
                frmBaseCalculoCofins.chkAdicionarIpi.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsIpi
                frmBaseCalculoCofins.chkAdicionarSeguro.Checked = cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsSeguro

                ' Only the fields used by the selected ICMS situation are written. Fields outside
                ' the matching case keep whatever text they already held, and unmatched text
                ' writes nothing. For example, with "20=Com redução de base de cálculo", only the
                ' rate, the base reduction and the exemption reason are set.
                Select Case cmbGrupoIcms.Text
                    Case "00=Tributada integralmente"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.Icms00PICMS
                    Case "10=Tributada e com cobrança do ICMS por substituição tributária"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.Icms10_pICMS
                        txtvalorAdicionadoIcms.Text = cadastro.Produtos.GrupoFiscal.Icms10_pMVAST
                        txtPercentualReducaoBaseCalculoSt.Text = cadastro.Produtos.GrupoFiscal.Icms10_pRedBCST
                        txtAliquotaImpostoIcms.Text = cadastro.Produtos.GrupoFiscal.Icms10_pICMSST
                    Case "20=Com redução de base de cálculo"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.Icms20_pICMS
                        txtPercentualReducaoBaseCalculo.Text = cadastro.Produtos.GrupoFiscal.Icms20_pRedBC
                        cmbMotivoDezoneracao.Text = cadastro.Produtos.GrupoFiscal.Icms20MotDesICMS
                    Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"
                        txtAliquotaImpostoIcms.Text = cadastro.Produtos.GrupoFiscal.Icms30_pICMSST
                        txtvalorAdicionadoIcms.Text = cadastro.Produtos.GrupoFiscal.Icms30_pMVAST
                        txtPercentualReducaoBaseCalculoSt.Text = cadastro.Produtos.GrupoFiscal.Icms30_pRedBCST
                    ' These three situations set the ST rate box to "0". Situations 60, 102, 103,
                    ' 300, 400 and 500 set the plain rate box instead.
                    Case "40=Isenta", "41=Não tributada", "50=Suspensão"
                        txtAliquotaImpostoIcms.Text = "0"

                    ' For deferral, the plain rate is written into the ST rate box, together with
                    ' the base reduction and the deferral percentage.
                    Case "51=Diferimento"
                        txtAliquotaImpostoIcms.Text = cadastro.Produtos.GrupoFiscal.Icms51_pICMS
                        txtPercentualReducaoBaseCalculo.Text = cadastro.Produtos.GrupoFiscal.Icms51_pRedBC
                        txtPercentualDiferenciamento.Text = cadastro.Produtos.GrupoFiscal.Icms51_pDif

                    Case "60=ICMS cobrado anteriormente por substituição tributária"
                        txtAliquotaImposto.Text = "0"
                    Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.Icms70_pICMS
                        txtPercentualReducaoBaseCalculo.Text = cadastro.Produtos.GrupoFiscal.Icms70_pRedBC
                        txtvalorAdicionadoIcms.Text = cadastro.Produtos.GrupoFiscal.Icms70_pMVAST
                        txtPercentualReducaoBaseCalculoSt.Text = cadastro.Produtos.GrupoFiscal.Icms70_pRedBCST
                        txtAliquotaImpostoIcms.Text = cadastro.Produtos.GrupoFiscal.Icms70_pICMSST
                        cmbMotivoDezoneracao.Text = cadastro.Produtos.GrupoFiscal.Icms70_motDesIcms
                    Case "90=Outros"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.Icms90_pICMS


                    ' Codes from 101 upward are Simples Nacional situations. For 101, the credit
                    ' percentage pCredSN is shown in the plain rate box.
                    Case "101=Tributada pelo Simples Nacional com permissão de crédito"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.CSOSN101_pCredSN
                    Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                        txtAliquotaImposto.Text = "0"
                    Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                        txtAliquotaImposto.Text = "0"
                    Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.CSOSN201_pCredSN
                        ' Case 201 writes the ST base reduction into both reduction boxes, so the
                        ' two boxes always show the same number for this situation.
                        txtPercentualReducaoBaseCalculoSt.Text = cadastro.Produtos.GrupoFiscal.CSOSN201_pRedBCST
                        txtPercentualReducaoBaseCalculo.Text = cadastro.Produtos.GrupoFiscal.CSOSN201_pRedBCST
                        txtvalorAdicionadoIcms.Text = cadastro.Produtos.GrupoFiscal.CSOSN201_pMVAST
                        txtAliquotaImpostoIcms.Text = cadastro.Produtos.GrupoFiscal.CSOSN201_pICMSST
                    Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                        txtAliquotaImpostoIcms.Text = cadastro.Produtos.GrupoFiscal.CSOSN202_pICMSST
                        txtPercentualReducaoBaseCalculoSt.Text = cadastro.Produtos.GrupoFiscal.CSOSN202_pRedBCST
                        txtPercentualReducaoBaseCalculo.Text = cadastro.Produtos.GrupoFiscal.CSOSN202_pRedBCST
                        txtvalorAdicionadoIcms.Text = cadastro.Produtos.GrupoFiscal.CSOSN202_pMVAST
                    ' This label uses "203- " where the other labels use "=". It only matches if
                    ' GrupoIcmsTexto returns exactly this wording, ignoring case.
                    Case "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"
                        txtAliquotaImpostoIcms.Text = cadastro.Produtos.GrupoFiscal.CSOSN203_pICMSST
                        txtPercentualReducaoBaseCalculoSt.Text = cadastro.Produtos.GrupoFiscal.CSOSN203_pRedBCST
                        txtPercentualReducaoBaseCalculo.Text = cadastro.Produtos.GrupoFiscal.CSOSN203_pRedBCST
                        txtvalorAdicionadoIcms.Text = cadastro.Produtos.GrupoFiscal.CSOSN203_pMVAST
                    Case "300=Imune"
                        txtAliquotaImposto.Text = "0"
                    Case "400=Não tributada pelo Simples Nacional"
                        txtAliquotaImposto.Text = "0"
                    Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"

                        txtAliquotaImposto.Text = "0"

                    ' Case 900 is the last one and shows only its rate. The other ICMS fields keep
                    ' their prior text.
                    Case "900=Outros"
                        txtAliquotaImposto.Text = cadastro.Produtos.GrupoFiscal.CSOSN900_pICMS

                End Select
            End If

        Catch ex As Exception
            ' Any exception during loading is logged and swallowed. Fields assigned before the
            ' failure keep their new values, and the rest keep their old ones.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

End Class
