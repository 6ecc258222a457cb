' Runs the fiscal group registration form: gating the save and delete buttons by profile, deleting
' a group, clearing and validating the tax fields, writing audit log entries and wiring form
' events. Toolbar clicks and keyboard shortcuts all go through the same Gravar, Excluir, Novo and
' Fechar routines, so the button states apply to both. Excluir fills the shared
' cadastro.Produtos.GrupoFiscal object step by step before calling its methods. Option Compare
' Text makes the string comparisons here, such as Text = "", ignore case.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTab
Imports GwEnum
Imports GwLicenca.Gw
Imports CytaRio

Partial Public Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    '============================================================================================================================================================================================================================================
    'criando e instanciando objetos
    '============================================================================================================================================================================================================================================

    'Instanciando objetos
#Region "PROPRIEDADES"


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    'parametros dos funcionarios que estao logados
    '------------------------------------------------------------------------------------------------------------------------------------------------------
#End Region


    'Propriedade de permissao do Perfil

    'Formulario anterior

    Public Sub VerificaPermissoes()
        ' Only ever disables buttons, never re-enables them. Missing edit permission blocks saving
        ' only in ALTERAR mode, and missing save permission blocks it only in INSERIR or GRAVAR
        ' mode. For example, with PerfilEditar False, PerfilGravar True and mode INSERIR,
        ' btnGravar keeps whatever state it already had.
        Try

            If Not PerfilEditar Then
                If acaoForularios = OperacoesFormularioEnum.ALTERAR Then
                    btnGravar.Enabled = False
                End If
            End If

            If Not PerfilExcluir Then
                btnExcluir.Enabled = False
            End If

            If Not PerfilGravar Then
                If acaoForularios = OperacoesFormularioEnum.INSERIR Or acaoForularios = OperacoesFormularioEnum.GRAVAR Then
                    btnGravar.Enabled = False
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GWCADASTRO, True)
        End Try
    End Sub
#Region "ROTINAS DE PREENCHIMENTO AUTOMATICO"

#End Region
#Region "ROTINAS DE VERIFICAÇÃO DE CAMPOS"

#End Region
#Region "ROTINAS DE GRAVAÇÃO"

#End Region
#Region "ROTINAS DE EXCLUSÃO"
    ''' <summary>
    ''' Three guards run in order before any data work: empty text, typed text that matches no list
    ''' item, then user confirmation. Each guard returns focus to the category combo.
    ''' </summary>
    Public Sub Excluir()
        Try
            If cmbCategoria.Text = "" Then
                MsgBox("Selecione um grupo para poder excluir!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Me.cmbCategoria.Focus()
                Exit Sub
            End If

            ' A SelectedIndex below zero means the text was typed and matches no loaded group, so
            ' there is no existing record to delete.
            If Me.cmbCategoria.SelectedIndex < 0 Then
                MsgBox("Erro na tentativa de excluir grupo!" & vbCrLf & "Grupo inválido, verifique se o mesmo encontra-se cadastrado.", vbCritical + MsgBoxStyle.OkOnly, "Gw")
                Me.cmbCategoria.Focus()
                Exit Sub
            End If
            ' DefaultButton2 makes No the default answer, so pressing Enter does not confirm the
            ' deletion.
            If MsgBox("Deseja excluir o grupo fiscal?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                Me.cmbCategoria.Focus()
                Exit Sub
            End If


            'propriedades de controle de auditoria
            cadastro.Produtos.GrupoFiscal.IdLoja = idlojaCadastro
            cadastro.Produtos.GrupoFiscal.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.GrupoFiscal.NomeOperadorLogado = NomeOperadorLogado

            ' The category key is stripped of accents by RemoveAcentuacao and then trimmed before
            ' it is used for the link check and the delete.
            cadastro.Produtos.GrupoFiscal.Categoria = utilitarios.RemoveAcentuacao(cmbCategoria.Text, False, True, 0L, False, False, False, False, False).Trim
            ' Deletion stops here if any product still references the group; the document type
            ' below is not assigned in that case.
            If cadastro.Produtos.GrupoFiscal.VerificaProdutosVinculados() Then
                MsgBox("Erro na tentativa de excluir grupo fiscal!" & vbCrLf & "Existem produtos usando este grupo fiscal.", vbCritical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If


            ' A True radio value selects NFCE; any other value selects NFE.
            If rdoGrpNfeSat.EditValue = True Then
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFCE
            Else
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFE
            End If
            ' On success, the category text is cleared and CarregaCombos(False) reloads the
            ' combos, the same call made when the document type radio changes.
            If cadastro.Produtos.GrupoFiscal.Excluir Then
                MsgBox("Grupo fiscal excluído com sucesso!", MsgBoxStyle.Information + vbOKOnly, "Gw")
                cmbCategoria.Text = ""
                CarregaCombos(False)
            Else
                MsgBox("Erro ao tentar excluir grupo fiscal!" & vbCrLf & "Não  foi possível selecionar id do registro.", MsgBoxStyle.Critical + vbOKOnly, "Gw")
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GWCADASTRO, True)
        End Try
    End Sub
#End Region
#Region "ROTINAS DE MANIPULAÇÂO DE FORMULÁRIOS"
    ''' <summary>
    ''' Toggles the form mode. INSERIR switches to CANCELAR and CANCELAR switches back to INSERIR.
    ''' Any other mode, such as ALTERAR, leaves the button states unchanged, although the fields are
    ''' still cleared.
    ''' </summary>
    Public Sub Novo()
        Try
            Me.cmbCategoria.Text = ""

            LimpaPainel()

            If acaoForularios = OperacoesFormularioEnum.INSERIR Then
                AcoesBotoesFomulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf acaoForularios = OperacoesFormularioEnum.CANCELAR Then
                AcoesBotoesFomulario(OperacoesFormularioEnum.INSERIR)
            End If
            Me.cmbCategoria.Focus()
            Exit Sub

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GWCADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' limpaCategoria is False when the category combo loses its selection, so a newly typed group
    ''' name survives while everything else is reset.
    ''' </summary>
    Public Sub LimparCampos(Optional limpaCategoria As Boolean = True)
        Try

            Dim CfopTemp As String = cmbCfopFora.Text


            ' Unchecking this fires chkIcmsInterestadual_CheckedChanged when the value changes,
            ' which disables the interstate layout items.
            Me.chkIcmsInterestadual.Checked = False
            Me.txtAliquotaImposto.Text = ""
            Me.txtPercentualReducaoBaseCalculo.Text = ""
            Me.txtPercentualDiferenciamento.Text = ""
            Me.txtFundoCombatePobreza.Text = ""
            Me.txtFundoCombatePobrezaRetidoSt.Text = ""
            Me.txtvalorAdicionadoIcms.Text = ""
            Me.txtPercentualReducaoBaseCalculoSt.Text = ""
            Me.txtAliquotaImpostoIcms.Text = ""
            Me.txtAliquotaImpostoPis.Text = ""
            Me.txtAliquotaImpostoCofins.Text = ""
            Me.txtFCPInterestadual.Text = ""
            Me.txtAliquotaDestino.Text = ""

            Me.memMensagemObrigatoria.Text = ""
            ' Clearing this text raises cmbGrupoIcms_TextChanged, so CarregaPainelIcms runs here,
            ' before pnlIcms is cleared below.
            Me.cmbGrupoIcms.Text = ""
            Me.cmbGrupoCofins.Text = ""
            Me.cmbGrupoPis.Text = ""

            Me.cmbCfopDentro.Text = ""
            Me.cmbCfopFora.Text = ""


            Me.cmbNaturezaOperacao.Text = ""
            Me.cmbMotivoDezoneracao.Text = ""

            Me.cmbAliquotaEnvolvidas.Text = ""
            Me.cmbAliquotaProvisorio.Text = ""


            If limpaCategoria Then
                Me.cmbCategoria.Text = ""
            End If
            ' The add-on flags for acrescimo, frete, IPI and seguro live on three separate
            ' base-calculation forms (ICMS, PIS, COFINS), so each set is reset on its own.
            form_cadastro_grupo_fiscal_base_calculo.chkAdicionarAcrescimo.Checked = False
            form_cadastro_grupo_fiscal_base_calculo.chkAdicionarFrete.Checked = False
            form_cadastro_grupo_fiscal_base_calculo.chkAdicionarIpi.Checked = False
            form_cadastro_grupo_fiscal_base_calculo.chkAdicionarSeguro.Checked = False

            frmBaseCalculoPis.chkAdicionarAcrescimo.Checked = False
            frmBaseCalculoPis.chkAdicionarFrete.Checked = False
            frmBaseCalculoPis.chkAdicionarIpi.Checked = False
            frmBaseCalculoPis.chkAdicionarSeguro.Checked = False

            frmBaseCalculoCofins.chkAdicionarAcrescimo.Checked = False
            frmBaseCalculoCofins.chkAdicionarFrete.Checked = False
            frmBaseCalculoCofins.chkAdicionarIpi.Checked = False
            frmBaseCalculoCofins.chkAdicionarSeguro.Checked = False


            ' Removes every child control from the three tax panels, leaving them empty until they
            ' are filled again.
            pnlIcms.Controls.Clear()
            pnlPis.Controls.Clear()
            pnlCofins.Controls.Clear()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GWCADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' The four interstate layout items simply follow the checkbox state, so they are enabled only
    ''' while interstate ICMS is checked.
    ''' </summary>
    Public Sub AtivarControlesInterestadual()
        Try
            lciInterestadualAliquotaEnvolvida.Enabled = chkIcmsInterestadual.Checked
            lciInterestadualAliquotaProvisoria.Enabled = chkIcmsInterestadual.Checked
            lciInterestadualUfDestino.Enabled = chkIcmsInterestadual.Checked
            lciInterestadualFCP.Enabled = chkIcmsInterestadual.Checked

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GWCADASTRO, True)
        End Try
    End Sub
#End Region
#Region "LOG"
    ''' <summary>
    ''' Fills the shared cadastro.Log object and writes one entry under the fixed
    ''' CADASTRO_GRUPO_FISCAL sector. The store id comes from the first licensed client, not from
    ''' idlojaCadastro as in Excluir. codigoReferencia defaults to 0 when omitted.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0)
        Try

            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_FISCAL
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia

            cadastro.Log.GravaLogSistema(ModuloSistema.GWCADASTRO)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GWCADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure. It shows a message,
    ''' switches to the offending tax tab, focuses its combo and returns False. An exception also
    ''' returns False. For example, with ICMS filled, the IPI tab hidden and PIS empty, the IPI
    ''' check is skipped, the PIS tab is selected and False is returned.
    ''' </summary>
    Public Function VerificaCampos() As Boolean
        Try
            If Me.cmbCategoria.Text = "" Then
                MsgBox("Preencha uma descrição para a categoria!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Me.cmbCategoria.Focus()
                Return False
            End If

            If Me.cmbGrupoIcms.Text = "" Then
                MsgBox("Selecione uma opção para o Grupo de ICMS!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Me.tabImpostos.SelectedTabPage = tabPgICMS
                Me.cmbGrupoIcms.Focus()
                Return False
            End If

            ' IPI is required only while its tab page is visible. The ISS check below follows the
            ' same rule.
            If Me.tabPgIpi.PageVisible And Me.cmbGrupoIpi.Text = "" Then
                MsgBox("Selecione uma opção para o grupo de IPI!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Me.tabImpostos.SelectedTabPage = tabPgIpi
                Me.cmbGrupoIpi.Focus()
                Return False
            End If

            If Me.cmbGrupoPis.Text = "" Then
                MsgBox("Selecione uma opção para o gruopo PIS!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Me.tabImpostos.SelectedTabPage = tabPgPis
                Me.cmbGrupoPis.Focus()
                Return False
            End If

            If Me.cmbGrupoCofins.Text = "" Then
                MsgBox("Selecione uma opção para o grupo de COFINS!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Me.tabImpostos.SelectedTabPage = tabPgCofins
                Me.cmbGrupoCofins.Focus()
                Return False
            End If

            If Me.tabPgIss.PageVisible And Me.cmbGrupoIss.Text = "" Then
                MsgBox("Selecione um grupo para IS!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Me.tabImpostos.SelectedTabPage = tabPgIss
                Me.cmbGrupoIss.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GWCADASTRO, True)
            Return False
        End Try
    End Function

#End Region
#Region "Eventos"
    ''' <summary>
    ''' NovoFormLoad runs only when the form is actually visible at the moment Shown fires.
    ''' </summary>
    Private Sub frm_cadastro_grupo_fiscal_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            Call NovoFormLoad()
        End If
    End Sub
    Private Sub frm_cadastro_grupo_fiscal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled and handed to Fechar, so the form instance and its
        ' field values survive between openings.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True 'mantem o fomulario na memoria para evitar erros
        Fechar()
    End Sub
    ''' <summary>
    ''' Each key is tested independently. F5 and F6 follow the enabled state of the Save and Delete
    ''' buttons, so the permission gating also applies to the shortcuts. F3 and Escape are never
    ''' gated.
    ''' </summary>
    Private Sub frm_cadastro_grupo_fiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 And btnGravar.Enabled Then
            Gravar()
        End If
        If e.KeyCode = Keys.F6 And btnExcluir.Enabled Then
            Excluir()
        End If
        If e.KeyCode = Keys.F3 Then ' ativa a tecla F3 
            Novo()
        End If
        If e.KeyCode = Keys.Escape Then 'fecha o formulario
            Fechar()
        End If
    End Sub
    ''' <summary>
    ''' Switching between NFC-e/SAT and NF-e reloads the combos through CarregaCombos(False).
    ''' </summary>
    Private Sub rdoGrpNfeSat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoGrpNfeSat.SelectedIndexChanged
        CarregaCombos(False)
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' PIS and COFINS share CarregaPainelPisCofins. True selects the PIS handling and False the
    ''' COFINS handling.
    ''' </summary>
    Private Sub cmbGrupoPis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGrupoPis.SelectedIndexChanged
        CarregaPainelPisCofins(True)
    End Sub

    Private Sub cmbGrupoCofins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGrupoCofins.SelectedIndexChanged
        CarregaPainelPisCofins(False)
    End Sub

    ''' <summary>
    ''' A matched item loads its saved data. Unmatched typed text clears the other fields but keeps
    ''' the name, and puts the form in INSERIR mode, so typing a new name starts an insert.
    ''' </summary>
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        If Me.cmbCategoria.SelectedIndex >= 0 Then
            CarregaCampos()
        Else
            Me.LimparCampos(False)
            Me.AcoesBotoesFomulario(OperacoesFormularioEnum.INSERIR)
        End If

    End Sub

    ''' <summary>
    ''' Hooked to TextChanged rather than SelectedIndexChanged, so the ICMS panel reloads on any
    ''' text change, including the programmatic clear in LimparCampos.
    ''' </summary>
    Private Sub cmbGrupoIcms_TextChanged(sender As Object, e As EventArgs) Handles cmbGrupoIcms.TextChanged
        CarregaPainelIcms()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    ''' <summary>
    ''' Enter in the category combo jumps to the ICMS tab and group combo, but only while the tax
    ''' tabs are enabled.
    ''' </summary>
    Private Sub cmbCategoria_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbCategoria.KeyDown
        If Not Me.Enabled Then Exit Sub


        If e.KeyCode = Keys.Return And Me.tabImpostos.Enabled Then
            Me.tabImpostos.SelectedTabPage = Me.tabPgICMS
            Me.cmbGrupoIcms.Focus()
        End If

    End Sub
    ''' <summary>
    ''' A single row click loads the clicked grid row through ObterDadosGrid.
    ''' </summary>
    Private Sub grdViewGrupoFiscal_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewGrupoFiscal.RowClick
        ObterDadosGrid()
    End Sub
    ''' <summary>
    ''' The Delete key in the grid is gated by the Delete button's enabled state, the same as F6.
    ''' </summary>
    Private Sub grdViewGrupoFiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewGrupoFiscal.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.Delete And btnExcluir.Enabled Then
            Excluir()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the interstate controls in step whenever the checkbox changes, including when
    ''' LimparCampos unchecks it.
    ''' </summary>
    Private Sub chkIcmsInterestadual_CheckedChanged(sender As Object, e As EventArgs) Handles chkIcmsInterestadual.CheckedChanged
        AtivarControlesInterestadual()
    End Sub
#End Region

End Class
