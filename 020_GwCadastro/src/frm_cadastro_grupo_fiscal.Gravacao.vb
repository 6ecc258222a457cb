' Option Compare Text makes every string comparison here case-insensitive, including the Select
' Case matches on combo text and the checks for an empty string. Gravar first asks for
' confirmation in ALTERAR mode, validates with VerificaCampos and fills empty numeric boxes with
' PreencheCamposComValoresPadrao. It then copies form values onto the shared
' cadastro.Produtos.GrupoFiscal object, calls that object's Gravar and logs the result.
' AcoesBotoesFomulario sets acaoForularios, which Gravar reads to choose the prompt, the log
' operation, the message and the CarregaCombos argument.
Option Compare Text

Imports GwEnum

Partial Public Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves one tax group. Any exception, including a failed number conversion, is logged by
    ''' GravaErroGeral and reported to the user in a message, and nothing is stored. Fields
    ''' already copied onto the shared GrupoFiscal object keep their new values.
    ''' </summary>
    Public Sub Gravar()
        ' Any conversion failure below jumps to the Catch, so GrupoFiscal.Gravar, the log entry
        ' and the clearing of the form are all skipped.
        Try
            ' Receives the value returned by GrupoFiscal.Gravar, which GravarLog stores with the
            ' log entry.
            Dim IDgravado As Integer = 0

            ' Only ALTERAR asks for confirmation. INSERIR, or any other value of acaoForularios,
            ' goes straight to validation.
            If acaoForularios = OperacoesFormularioEnum.ALTERAR Then

                ' DefaultButton2 makes No the default button, so pressing Enter cancels the
                ' change.
                Dim resultMessage = MsgBox("Deseja alterar grupo fiscal?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)

                If resultMessage = MsgBoxResult.No Then
                    ' Nothing has been copied onto GrupoFiscal yet, so cancelling here leaves the
                    ' object as it was.
                    cmbCategoria.Focus()
                    Exit Sub
                End If

            End If

            ' When validation fails, the method returns before any field is copied, and nothing is
            ' logged or shown by this method.
            If VerificaCampos() = False Then
                Exit Sub
            End If
            'preenche variavel vazia para evitar que programa pare de executar
            PreencheCamposComValoresPadrao()

            ' The store and the logged-in operator go onto both GrupoFiscal and
            ' cadastro.Operadores, so both carry the same identity.
            cadastro.Produtos.GrupoFiscal.IdLoja = idlojaCadastro

            cadastro.Produtos.GrupoFiscal.CodigoOperadorLogado = CodigoOperadorLogado

            cadastro.Produtos.GrupoFiscal.NomeOperadorLogado = NomeOperadorLogado

            cadastro.Operadores.IdLoja = idlojaCadastro

            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado

            cadastro.Operadores.NomeCompleto = NomeOperadorLogado

            ' NFC-e/SAT takes both origin and destination UF from the first licensed client's
            ' address, so they are always equal. NF-e takes them from the two state combos. If
            ' licenca.Cliente is empty, the index throws and the Catch handles it.
            If (rdoGrpNfeSat.EditValue = True) Then
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFCE
                cadastro.Produtos.GrupoFiscal.UfOrigem = licenca.Cliente(0).Endereco.Uf
                cadastro.Produtos.GrupoFiscal.UfDestino = licenca.Cliente(0).Endereco.Uf
            Else
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFE
                cadastro.Produtos.GrupoFiscal.UfOrigem = cmbEstadoOrigem.Text
                cadastro.Produtos.GrupoFiscal.UfDestino = cmbEstadoDestino.Text
            End If


            ' These twelve flags come from the checkboxes of three other forms: four for ICMS,
            ' four for PIS and four for COFINS. They are read as they stand at save time, so those
            ' forms must already show the settings for this group.
            cadastro.Produtos.GrupoFiscal.BaseCalculoAcrescimo = form_cadastro_grupo_fiscal_base_calculo.chkAdicionarAcrescimo.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoFrete = form_cadastro_grupo_fiscal_base_calculo.chkAdicionarFrete.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoIcmsIpi = form_cadastro_grupo_fiscal_base_calculo.chkAdicionarIpi.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoIcmsSeguro = form_cadastro_grupo_fiscal_base_calculo.chkAdicionarSeguro.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoPisAcrescimo = frmBaseCalculoPis.chkAdicionarAcrescimo.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoPisFrete = frmBaseCalculoPis.chkAdicionarFrete.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoPisSeguro = frmBaseCalculoPis.chkAdicionarSeguro.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoPisIpi = frmBaseCalculoPis.chkAdicionarIpi.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsFrete = frmBaseCalculoCofins.chkAdicionarFrete.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsIpi = frmBaseCalculoCofins.chkAdicionarIpi.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsSeguro = frmBaseCalculoCofins.chkAdicionarSeguro.Checked
            cadastro.Produtos.GrupoFiscal.BaseCalculoCofinsAcrescimo = frmBaseCalculoCofins.chkAdicionarAcrescimo.Checked

            ' The category is stored without accents and trimmed. The log messages below remove
            ' accents but do not trim.
            cadastro.Produtos.GrupoFiscal.Categoria = utilitarios.RemoveAcentuacao(cmbCategoria.Text).Trim
            cadastro.Produtos.GrupoFiscal.GrupoIcmsTexto = cmbGrupoIcms.Text
            cadastro.Produtos.GrupoFiscal.GrupoIpiTexto = cmbGrupoIpi.Text
            cadastro.Produtos.GrupoFiscal.GrupoPisTexto = cmbGrupoPis.Text
            cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto = cmbGrupoCofins.Text
            cadastro.Produtos.GrupoFiscal.NaturezaOperacao = cmbNaturezaOperacao.Text
            cadastro.Produtos.GrupoFiscal.CfopDentroEstado = cmbCfopDentro.Text
            cadastro.Produtos.GrupoFiscal.CfopForaEstado = cmbCfopFora.Text
            cadastro.Produtos.GrupoFiscal.MensagemObrigatoriaNfe = memMensagemObrigatoria.Text

            'fundo combate à pobreza
            If (IsNumeric(txtFundoCombatePobreza.Text) = False) Then
                ' Non-numeric text is overwritten with "0" in the box itself, so the CDec below
                ' cannot fail. IsNumeric follows the current culture, so "2,5" passes under a
                ' comma-decimal culture.
                txtFundoCombatePobreza.Text = 0
            End If
            ' PFCP is converted with CDec, while pFCPST and InterestadualAliquotaDestino use CDbl.
            cadastro.Produtos.GrupoFiscal.PFCP = CDec(txtFundoCombatePobreza.Text)

            'fundo de combate à pobreza – retido por substituição tributária
            If (IsNumeric(txtFundoCombatePobrezaRetidoSt.Text) = False) Then
                ' This uses the same guard as above, so pFCPST falls back to 0 for blank or
                ' non-numeric input.
                txtFundoCombatePobrezaRetidoSt.Text = 0
            End If
            cadastro.Produtos.GrupoFiscal.pFCPST = CDbl(txtFundoCombatePobrezaRetidoSt.Text)
            'aliquota interestadual
            cadastro.Produtos.GrupoFiscal.Interestadual = chkIcmsInterestadual.Checked
            ' The destination rate is guarded the same way before CDbl.
            If (IsNumeric(txtAliquotaDestino.Text) = False) Then
                txtAliquotaDestino.Text = 0
            End If
            cadastro.Produtos.GrupoFiscal.InterestadualAliquotaDestino = CDbl(txtAliquotaDestino.Text)
            ' The involved and provisional interstate rates are stored as the raw combo text,
            ' without numeric conversion.
            cadastro.Produtos.GrupoFiscal.InterestadualAliquotaEnvolvida = cmbAliquotaEnvolvidas.Text
            cadastro.Produtos.GrupoFiscal.InterestadualAliquotaProvisoria = cmbAliquotaProvisorio.Text
            '*******************************Gravando dados fiscais ICMS*********************************

            Select Case cmbGrupoIcms.Text
                ' A case runs only when the ICMS combo text equals its label, ignoring letter
                ' case. Each case writes only the fields of its own code, so fields of other codes
                ' keep whatever GrupoFiscal already held. Text that matches no label writes no
                ' ICMS field.
                Case "00=Tributada integralmente"
                    ' An empty box already holds "0" from PreencheCamposComValoresPadrao, but
                    ' non-numeric text such as "abc" makes CDbl throw into the Catch.
                    cadastro.Produtos.GrupoFiscal.Icms00PICMS = CDbl(txtAliquotaImposto.Text)
                ' Code 10 reads two rate boxes: txtAliquotaImposto for the operation's own ICMS
                ' and txtAliquotaImpostoIcms for the ST rate.
                Case "10=Tributada e com cobrança do ICMS por substituição tributária"
                    cadastro.Produtos.GrupoFiscal.Icms10_pICMS = CDbl(txtAliquotaImposto.Text)
                    cadastro.Produtos.GrupoFiscal.Icms10_pMVAST = CDbl(txtvalorAdicionadoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.Icms10_pRedBCST = CDbl(txtPercentualReducaoBaseCalculoSt.Text)
                    cadastro.Produtos.GrupoFiscal.Icms10_pICMSST = CDbl(txtAliquotaImpostoIcms.Text)
                Case "20=Com redução de base de cálculo"
                    cadastro.Produtos.GrupoFiscal.Icms20_pICMS = CDbl(txtAliquotaImposto.Text)
                    cadastro.Produtos.GrupoFiscal.Icms20_pRedBC = CDbl(txtPercentualReducaoBaseCalculo.Text)
                    cadastro.Produtos.GrupoFiscal.Icms20MotDesICMS = cmbMotivoDezoneracao.Text
                Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"
                    cadastro.Produtos.GrupoFiscal.Icms30_pICMSST = CDbl(txtAliquotaImpostoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.Icms30_pMVAST = CDbl(txtvalorAdicionadoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.Icms30_pRedBCST = CDbl(txtPercentualReducaoBaseCalculoSt.Text)
                ' Codes 40, 41 and 50 share one case and store only the exemption reason.
                Case "40=Isenta", "41=Não tributada", "50=Suspensão"
                    cadastro.Produtos.GrupoFiscal.Icms40_motDesICMS = cmbMotivoDezoneracao.Text
                Case "51=Diferimento"
                    ' Code 51 takes its rate from txtAliquotaImpostoIcms, not from
                    ' txtAliquotaImposto as codes 00, 20, 70 and 90 do.
                    cadastro.Produtos.GrupoFiscal.Icms51_pICMS = CDbl(txtAliquotaImpostoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.Icms51_pRedBC = CDbl(txtPercentualReducaoBaseCalculo.Text)
                    cadastro.Produtos.GrupoFiscal.Icms51_pDif = CDbl(txtPercentualDiferenciamento.Text)
                ' Codes 60, 102, 103, 300, 400 and 500 store no ICMS values.
                Case "60=ICMS cobrado anteriormente por substituição tributária"
                Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"
                    cadastro.Produtos.GrupoFiscal.Icms70_pICMS = CDbl(txtAliquotaImposto.Text)
                    cadastro.Produtos.GrupoFiscal.Icms70_pRedBC = CDbl(txtPercentualReducaoBaseCalculo.Text)
                    cadastro.Produtos.GrupoFiscal.Icms70_pMVAST = CDbl(txtvalorAdicionadoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.Icms70_pRedBCST = CDbl(txtPercentualReducaoBaseCalculoSt.Text)
                    cadastro.Produtos.GrupoFiscal.Icms70_pICMSST = CDbl(txtAliquotaImpostoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.Icms70_motDesIcms = cmbMotivoDezoneracao.Text
                Case "90=Outros"
                    cadastro.Produtos.GrupoFiscal.Icms90_pICMS = CDbl(txtAliquotaImposto.Text)
                Case "101=Tributada pelo Simples Nacional com permissão de crédito"
                    cadastro.Produtos.GrupoFiscal.CSOSN101_pCredSN = CDbl(txtAliquotaImposto.Text)
                Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                    ' For CSOSN 201 the credit rate comes from the same box as the own-ICMS rate
                    ' of code 00.
                    cadastro.Produtos.GrupoFiscal.CSOSN201_pCredSN = CDbl(txtAliquotaImposto.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN201_pRedBCST = CDbl(txtPercentualReducaoBaseCalculoSt.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN201_pRedBCST = CDbl(txtPercentualReducaoBaseCalculo.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN201_pMVAST = CDbl(txtvalorAdicionadoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN201_pICMSST = CDbl(txtAliquotaImpostoIcms.Text)
                Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                    cadastro.Produtos.GrupoFiscal.CSOSN202_pICMSST = CDbl(txtAliquotaImpostoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN202_pRedBCST = CDbl(txtPercentualReducaoBaseCalculoSt.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN202_pRedBCST = CDbl(txtPercentualReducaoBaseCalculo.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN202_pMVAST = CDbl(txtvalorAdicionadoIcms.Text)
                ' This label uses "203-" rather than "203=", so only combo text with that exact
                ' spelling selects the case.
                Case "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"
                    cadastro.Produtos.GrupoFiscal.CSOSN203_pICMSST = CDbl(txtAliquotaImpostoIcms.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN203_pRedBCST = CDbl(txtPercentualReducaoBaseCalculoSt.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN203_pRedBCST = CDbl(txtPercentualReducaoBaseCalculo.Text)
                    cadastro.Produtos.GrupoFiscal.CSOSN203_pMVAST = CDbl(txtvalorAdicionadoIcms.Text)
                Case "300=Imune"
                Case "400=Não tributada pelo Simples Nacional"
                Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                Case "900=Outros"
                    ' IIf turns an empty box into 0 before CDbl, e.g. "" becomes 0.0. Text such as
                    ' "x" still throws.
                    cadastro.Produtos.GrupoFiscal.CSOSN900_pICMS = CDbl(IIf(txtAliquotaImposto.Text = "", 0, txtAliquotaImposto.Text))
            End Select

            '*******************************Gravando dados fiscais Cofins*********************************

            Select Case cmbGrupoCofins.Text
                ' COFINS 01, 02 and 99 share one rate, with empty text stored as 0. Code 03 and
                ' any unmatched text store nothing.
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))",
                     "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))",
                     "99=Outras Operações"
                    cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS = CDbl(IIf(txtAliquotaImpostoCofins.Text = "", 0, txtAliquotaImpostoCofins.Text))

                Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"

            End Select

            '*******************************Gravando dados fiscais Pis*********************************
            Select Case cmbGrupoPis.Text
                ' PIS stores the same rate field for 01, 02 and 99, and also for 03, unlike the
                ' COFINS block above.
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))",
                         "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))",
                         "99=Outras Operações"
                    cadastro.Produtos.GrupoFiscal.Pis_pPIS = CDbl(IIf(txtAliquotaImpostoPis.Text = "", 0, txtAliquotaImpostoPis.Text))
                Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"
                    cadastro.Produtos.GrupoFiscal.Pis_pPIS = CDbl(IIf(txtAliquotaImpostoPis.Text = "", 0, txtAliquotaImpostoPis.Text))
            End Select

            ' Both branches call the same GrupoFiscal.Gravar. They differ only in the log
            ' operation, the message text and the argument passed to CarregaCombos.
            If acaoForularios = OperacoesFormularioEnum.ALTERAR Then
                IDgravado = cadastro.Produtos.GrupoFiscal.Gravar()
                GravarLog("O grupo fiscal " &
                          utilitarios.RemoveAcentuacao(cmbCategoria.Text) &
                          " foi alterado no cadastro de grupos fiscais", OperacoesFormularioEnum.ALTERAR, IDgravado)
                MsgBox("Os dados fiscais foram alterados com sucesso!", MsgBoxStyle.Information, "Cydarel")
                CarregaCombos(True)
            Else
                IDgravado = cadastro.Produtos.GrupoFiscal.Gravar()
                GravarLog("O grupo fiscal " &
                          utilitarios.RemoveAcentuacao(cmbCategoria.Text) &
                          " foi inserido no cadastro de grupos fiscais", OperacoesFormularioEnum.INSERIR, IDgravado)
                MsgBox("Grupo fiscal gravado com sucesso!", MsgBoxStyle.Information, "Cydarel")
                CarregaCombos(False)
            End If
            ' This is reached only after a successful save. After an exception the typed values
            ' stay on screen so they can be corrected.
            LimparCampos(True)
            cmbCategoria.Focus()
        Catch ex As Exception
            ' The exception is handled here and not rethrown, so callers get a normal return
            ' whether or not the save happened.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Makes sure eight numeric TextEdits and the message MemoEdit exist, then writes "0" into each
    ''' empty numeric box. The CDbl calls in Gravar then read "0" instead of "". Only an exactly
    ''' empty string counts as empty, so a box holding spaces keeps them.
    ''' </summary>
    Sub PreencheCamposComValoresPadrao()
        Try
            'preenche variavel vazia para evitar que programa pare de executar
            If IsNothing(txtAliquotaImposto) Then
                ' A control is created only when the field is Nothing. Its empty Text is then set
                ' to "0" further down. Nothing here places the new control on the form.
                txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit
            End If
            If IsNothing(txtPercentualReducaoBaseCalculo) Then
                txtPercentualReducaoBaseCalculo = New DevExpress.XtraEditors.TextEdit
            End If
            If IsNothing(txtPercentualDiferenciamento) Then
                txtPercentualDiferenciamento = New DevExpress.XtraEditors.TextEdit
            End If
            If IsNothing(txtFundoCombatePobreza) Then
                txtFundoCombatePobreza = New DevExpress.XtraEditors.TextEdit
            End If
            If IsNothing(txtFundoCombatePobrezaRetidoSt) Then
                txtFundoCombatePobrezaRetidoSt = New DevExpress.XtraEditors.TextEdit
            End If
            If IsNothing(txtvalorAdicionadoIcms) Then
                txtvalorAdicionadoIcms = New DevExpress.XtraEditors.TextEdit
            End If
            If IsNothing(txtPercentualReducaoBaseCalculoSt) Then
                txtPercentualReducaoBaseCalculoSt = New DevExpress.XtraEditors.TextEdit
            End If
            If IsNothing(txtAliquotaImpostoIcms) Then
                txtAliquotaImpostoIcms = New DevExpress.XtraEditors.TextEdit
            End If

            ' Assigning the integer 0 to Text stores the string "0".
            If txtAliquotaImposto.Text = "" Then
                txtAliquotaImposto.Text = 0
            End If

            If IsNothing(memMensagemObrigatoria) Then
                ' The memo is only created, never defaulted, because Gravar copies its text
                ' without conversion.
                memMensagemObrigatoria = New DevExpress.XtraEditors.MemoEdit
            End If

            If txtPercentualReducaoBaseCalculo.Text = "" Then
                txtPercentualReducaoBaseCalculo.Text = 0
            End If
            If txtPercentualDiferenciamento.Text = "" Then
                txtPercentualDiferenciamento.Text = 0
            End If
            If txtFundoCombatePobreza.Text = "" Then
                ' Gravar also replaces non-numeric text in both poverty-fund boxes. This covers
                ' only the empty case.
                txtFundoCombatePobreza.Text = 0
            End If
            If txtFundoCombatePobrezaRetidoSt.Text = "" Then
                txtFundoCombatePobrezaRetidoSt.Text = 0
            End If
            If txtvalorAdicionadoIcms.Text = "" Then
                txtvalorAdicionadoIcms.Text = 0
            End If
            If txtPercentualReducaoBaseCalculoSt.Text = "" Then
                txtPercentualReducaoBaseCalculoSt.Text = 0
            End If
            If txtAliquotaImpostoIcms.Text = "" Then
                txtAliquotaImpostoIcms.Text = 0
            End If
        Catch ex As Exception
            ' Errors here are logged without a module argument and not rethrown, so Gravar carries
            ' on with whatever defaults were applied.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the mode in acaoForularios for Gravar, then sets the captions and enabled states.
    ''' INSERIR and ALTERAR unlock the category, tax tabs and document choice, and CANCELAR locks
    ''' them. Any other enum value only updates acaoForularios and calls VerificaPermissoes.
    ''' </summary>
    Public Sub AcoesBotoesFomulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoForularios = opcao

            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    ' Deleting is disabled while inserting because no saved group is loaded.
                    btnExcluir.Enabled = False
                    cmbCategoria.Enabled = True
                    tabImpostos.Enabled = True
                    rdoGrpNfeSat.Enabled = True

                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    ' ALTERAR switches the save button to the edit image and enables deletion of
                    ' the loaded group.
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnExcluir.Enabled = True
                    cmbCategoria.Enabled = True
                    tabImpostos.Enabled = True
                    rdoGrpNfeSat.Enabled = True

                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & vbNewLine & "(F3)"
                    ' CANCELAR resets the caption to Inserir but does not reset the image, so the
                    ' button keeps whichever image was set last.
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnExcluir.Enabled = False
                    btnGravar.Enabled = False
                    cmbCategoria.Enabled = False
                    tabImpostos.Enabled = False
                    rdoGrpNfeSat.Enabled = False
            End Select
            ' This runs after every mode change, after the captions and enabled flags above have
            ' been set.
            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

End Class
