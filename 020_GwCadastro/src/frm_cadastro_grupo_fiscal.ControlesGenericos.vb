' Binds a shared set of form-level editor fields to the real controls on whichever tax-situation
' sub-form matches the label the user picked, so other code can read rates, CFOP combos, nature of
' operation and mandatory message through one set of names. For ICMS, InstanciaControlesGenericos
' runs first so every shared field refers to some editor. Then a Select Case on the full label
' text rebinds only the fields that the matching sub-form provides. Fields a branch does not touch
' keep what they held before, either a placeholder editor or a control bound by an earlier
' selection. Errors are logged through utilitarios.GravaErroGeral and not rethrown, and Option
' Compare Text makes every label match ignore letter case.
Option Compare Text

Imports DevExpress.XtraEditors

Partial Public Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Rebinds the shared ICMS fields for one situation label. Each branch assigns only its own
    ''' subset, so earlier bindings can survive a change of selection. For example, after
    ''' "00=Tributada integralmente" and then "40=Isenta", txtAliquotaImposto still refers to the 00
    ''' sub-form's editor, because the 40 branch never reassigns it.
    ''' </summary>
    Public Sub AtribuiControlesGernericosIcms(grupo As String)
        Try
            ' Runs before the Select so that a field the chosen branch skips, or every field when
            ' no label matches, still holds an editor instead of Nothing. It only fills fields
            ' that are Nothing, so it never undoes a binding made by a previous call.
            InstanciaControlesGenericos()

            ' Matching is on the whole label, code and description together, compared as text
            ' because of Option Compare Text. "00=TRIBUTADA INTEGRALMENTE" matches the first case,
            ' but any change in wording, spacing or punctuation matches nothing and leaves the
            ' fields unchanged.
            Select Case grupo
                Case "00=Tributada integralmente"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_00.txtAliquotaImposto
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_00.txtFundoDeCombateProbreza
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_00.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_00.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_00.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_00.memMensagemObrigatoria

                Case "10=Tributada e com cobrança do ICMS por substituição tributária"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_10.txtAliquotaImposto
                    ' Field names on the sub-forms differ from the shared names, so each pairing
                    ' is fixed here by hand. Renaming a control on a sub-form means updating the
                    ' matching line in every branch that uses it.
                    txtPercentualReducaoBaseCalculoSt = form_cadastro_grupo_fiscal_Icms_10.txtPercentualBasecalculo
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_10.txtFundoCombatePobreza
                    txtFundoCombatePobrezaRetidoSt = form_cadastro_grupo_fiscal_Icms_10.txtFundoCombatePobrezaRetido
                    txtvalorAdicionadoIcms = form_cadastro_grupo_fiscal_Icms_10.txtValorAdicionadoIcmsSt
                    txtAliquotaImpostoIcms = form_cadastro_grupo_fiscal_Icms_10.txtAliquotaImpostoIcmsSt
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_10.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_10.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_10.cmbNaturezaOperacao


                ' This is one of the branches that bind cmbMotivoDezoneracao, together with 30 and
                ' 70. In the other branches it keeps its earlier binding or the placeholder.
                Case "20=Com redução de base de cálculo"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_20.txtAliquotaImposto
                    txtPercentualReducaoBaseCalculo = form_cadastro_grupo_fiscal_Icms_20.txtPorcentagemreducaoBC
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_20.txtFundoCombatePobreza
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_20.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_20.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_20.cmbNaturezaOperacao
                    cmbMotivoDezoneracao = form_cadastro_grupo_fiscal_Icms_20.cmbMotivoDesoneracao

                ' This branch binds no txtAliquotaImposto, so that field keeps whatever an earlier
                ' selection or the placeholder left in it.
                Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_30.txtFundoCombatePobreza
                    txtvalorAdicionadoIcms = form_cadastro_grupo_fiscal_Icms_30.txtValorAdicionadoICMS
                    txtPercentualReducaoBaseCalculoSt = form_cadastro_grupo_fiscal_Icms_30.txtReducaoBaseCalculoSt
                    txtAliquotaImpostoIcms = form_cadastro_grupo_fiscal_Icms_30.txtAliquotaImpostoIcmsSt
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_30.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_30.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_30.cmbNaturezaOperacao
                    cmbMotivoDezoneracao = form_cadastro_grupo_fiscal_Icms_30.cmbMotivoDesoneracao

                ' Three labels share one sub-form, so for 40, 41 and 50 the shared fields refer to
                ' the very same controls.
                Case "40=Isenta", "41=Não tributada", "50=Suspensão"
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_40_41_50.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_40_41_50.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_40_41_50.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_40_41_50.memMensagemObrigatoria

                ' This is the only branch that binds txtPercentualDiferenciamento. For every other
                ' situation it stays a placeholder or a leftover binding from a 51 selection.
                Case "51=Diferimento"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_51.txtAliquotaImposto
                    txtPercentualReducaoBaseCalculo = form_cadastro_grupo_fiscal_Icms_51.txtReducaoBaseCalculo
                    txtPercentualDiferenciamento = form_cadastro_grupo_fiscal_Icms_51.txtPercentualDiferimento
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_51.txtfundoCombatePobreza
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_51.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_51.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_51.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_51.memMensagemObrigatoria

                Case "60=ICMS cobrado anteriormente por substituição tributária"
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_60.txtFundoCombatePobreza
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_60.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_60.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_60.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_60.memMensagemObrigatoria


                ' This branch binds the most fields, both the normal and the ST rates, reductions
                ' and poverty-fund fields, plus the exemption reason and the message.
                Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_70.txtAliquotaImposto
                    txtPercentualReducaoBaseCalculo = form_cadastro_grupo_fiscal_Icms_70.txtReducaoBaseCalculo
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_70.txtFundoCombatePobreza
                    txtFundoCombatePobrezaRetidoSt = form_cadastro_grupo_fiscal_Icms_70.txtFcpRetidoSt
                    txtvalorAdicionadoIcms = form_cadastro_grupo_fiscal_Icms_70.txtValorAdicionadoIcmsSt
                    txtPercentualReducaoBaseCalculoSt = form_cadastro_grupo_fiscal_Icms_70.txtReducaoBaseCalculoSt
                    txtAliquotaImpostoIcms = form_cadastro_grupo_fiscal_Icms_70.txtAliquotaImpostoIcmsSt
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_70.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_70.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_70.cmbNaturezaOperacao
                    cmbMotivoDezoneracao = form_cadastro_grupo_fiscal_Icms_70.cmbMotivoDesoneracao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_70.memMensagemObrigatoria

                Case "90=Outros"
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_90.txtFundoCombatePobreza
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_90.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_90.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_90.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_90.memMensagemObrigatoria
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_90.txtAliquotaImposto

                ' In this branch, and in 201/202/203 and 900, the sub-form's credit-rate editor
                ' (txtAliquotaCredito) is exposed through txtAliquotaImposto. Code reading
                ' txtAliquotaImposto therefore gets the credit rate for these situations.
                Case "101=Tributada pelo Simples Nacional com permissão de crédito"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_101.txtAliquotaCredito
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_101.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_101.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_101.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_101.memMensagemObrigatoria
                Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_102.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_102.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_102.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_102.memMensagemObrigatoria
                ' The 103 label reuses the controls of the 102 sub-form, so 102 and 103 share the
                ' same CFOP, nature-of-operation and message editors.
                Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_102.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_102.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_102.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_102.memMensagemObrigatoria


                ' The third label is written with "203-" rather than "203=", so a caller must pass
                ' exactly that form, apart from letter case, for it to reach this branch.
                Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição",
                     "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária",
                     "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_201_202_203.txtAliquotaCredito
                    txtPercentualReducaoBaseCalculo = form_cadastro_grupo_fiscal_Icms_201_202_203.txtPercentualBaseCalculo
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_201_202_203.txtFundoCombatePobreza
                    txtvalorAdicionadoIcms = form_cadastro_grupo_fiscal_Icms_201_202_203.txtValorAdicionadoIcms
                    txtAliquotaImpostoIcms = form_cadastro_grupo_fiscal_Icms_201_202_203.txtAliquotaImpostoIcmsSt
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_201_202_203.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_201_202_203.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_201_202_203.cmbNaturezaOperacao

                ' This branch binds only the CFOP combos, the nature of operation and the message.
                ' Rate fields keep earlier bindings or placeholders.
                Case "300=Imune"
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_300.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_300.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_300.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_300.memMensagemObrigatoria

                Case "400=Não tributada pelo Simples Nacional"
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_400.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_400.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_400.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_400.memMensagemObrigatoria

                Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_500.txtFundoCombatePobreza
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_500.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_500.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_500.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_500.memMensagemObrigatoria


                ' The 900 sub-form supplies a credit rate and poverty-fund rate in addition to the
                ' common CFOP, nature and message controls.
                Case "900=Outros"
                    txtAliquotaImposto = form_cadastro_grupo_fiscal_Icms_900.txtAliquotaCredito
                    txtFundoCombatePobreza = form_cadastro_grupo_fiscal_Icms_900.txtFundoCombatePobreza
                    cmbCfopDentro = form_cadastro_grupo_fiscal_Icms_900.cmbCfopDentro
                    cmbCfopFora = form_cadastro_grupo_fiscal_Icms_900.cmbCfopFora
                    cmbNaturezaOperacao = form_cadastro_grupo_fiscal_Icms_900.cmbNaturezaOperacao
                    memMensagemObrigatoria = form_cadastro_grupo_fiscal_Icms_900.memMensagemObrigatoria

                ' PIS/COFINS labels are also accepted here and bind both the PIS and the COFINS
                ' rate fields in one call. The two methods below bind the same labels separately
                ' for each tax.
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))",
                     "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))",
                     "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)", "99=Outras Operações"
                    txtAliquotaImpostoPis = frmAliquotaPis.txtAliquotaImposto
                    txtAliquotaImpostoCofins = frmAliquotaCofins.txtAliquotaImposto
            End Select
        Catch ex As Exception
            ' Any exception is logged and swallowed, so the caller gets no signal and the fields
            ' may be left partly rebound.
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Creates a new, unparented editor for each shared field that is still Nothing, leaving
    ''' existing references untouched. Calling it repeatedly is harmless. These placeholders are not
    ''' added to any container here, so values typed into them never come from the user.
    ''' </summary>
    Sub InstanciaControlesGenericos()
        Try
            ' Each check is independent, so one field that was already bound does not stop the
            ' others from getting placeholders.
            If IsNothing(txtAliquotaImposto) Then
                txtAliquotaImposto = New TextEdit
            End If
            If IsNothing(txtPercentualReducaoBaseCalculo) Then
                txtPercentualReducaoBaseCalculo = New TextEdit
            End If
            If IsNothing(txtPercentualDiferenciamento) Then
                txtPercentualDiferenciamento = New TextEdit
            End If
            If IsNothing(txtFundoCombatePobreza) Then
                txtFundoCombatePobreza = New TextEdit
            End If
            If IsNothing(txtFundoCombatePobrezaRetidoSt) Then
                txtFundoCombatePobrezaRetidoSt = New TextEdit
            End If
            If IsNothing(txtvalorAdicionadoIcms) Then
                txtvalorAdicionadoIcms = New TextEdit
            End If
            If IsNothing(txtPercentualReducaoBaseCalculoSt) Then
                txtPercentualReducaoBaseCalculoSt = New TextEdit
            End If
            If IsNothing(txtAliquotaImpostoIcms) Then
                txtAliquotaImpostoIcms = New TextEdit
            End If
            ' The combo fields get ComboBoxEdit placeholders, matching the type of the sub-form
            ' controls they are later bound to in the Select above.
            If IsNothing(cmbCfopDentro) Then
                cmbCfopDentro = New ComboBoxEdit
            End If
            If IsNothing(cmbCfopFora) Then
                cmbCfopFora = New ComboBoxEdit
            End If
            If IsNothing(cmbNaturezaOperacao) Then
                cmbNaturezaOperacao = New ComboBoxEdit
            End If
            If IsNothing(cmbMotivoDezoneracao) Then
                cmbMotivoDezoneracao = New ComboBoxEdit
            End If
            ' The message field gets a MemoEdit, not a TextEdit, to match the multi-line control
            ' it is bound to on the sub-forms.
            If IsNothing(memMensagemObrigatoria) Then
                memMensagemObrigatoria = New MemoEdit
            End If
            ' The PIS and COFINS rate fields are also prepared here, because the ICMS method can
            ' bind them in its last case.
            If IsNothing(txtAliquotaImpostoPis) Then
                txtAliquotaImpostoPis = New TextEdit
            End If
            If IsNothing(txtAliquotaImpostoCofins) Then
                txtAliquotaImpostoCofins = New TextEdit
            End If
        Catch ex As Exception
            ' A failure here is logged and swallowed, and the ICMS method carries on with its
            ' Select regardless.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' PIS-only counterpart, with the same label list as the last ICMS case. It does not call
    ''' InstanciaControlesGenericos, so for an unmatched label txtAliquotaImpostoPis keeps its
    ''' previous value, which is Nothing if nothing has created or bound it yet.
    ''' </summary>
    Public Sub AtribuiControlesGenetricosPis(grupo As String)
        Try
            Select Case grupo
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))",
                     "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))",
                     "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)", "99=Outras Operações"
                    ' Binds only the PIS rate field. Repeating the binding is harmless because it
                    ' always points at the same control on frmAliquotaPis.
                    txtAliquotaImpostoPis = frmAliquotaPis.txtAliquotaImposto
            End Select
        Catch ex As Exception
            ' Exceptions are logged and swallowed, as in the other methods.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' COFINS counterpart of the PIS method. It uses the same labels, binds only
    ''' txtAliquotaImpostoCofins, and does not create placeholders, so unmatched labels leave the
    ''' field as it was.
    ''' </summary>
    Public Sub AtribuiControlesGenericosCofins(grupo As String)
        Try

            Select Case grupo
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))",
                     "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))",
                     "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)", "99=Outras Operações"
                    ' Binds to the rate editor on frmAliquotaCofins. The ICMS method makes the
                    ' same binding when given one of these labels.
                    txtAliquotaImpostoCofins = frmAliquotaCofins.txtAliquotaImposto
            End Select
        Catch ex As Exception
            ' Exceptions are logged and not rethrown, so callers cannot tell whether the binding
            ' happened.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub


End Class
