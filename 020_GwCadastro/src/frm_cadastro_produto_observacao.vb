' Maintains the store's product observation items, each a numeric code and a text, in a grid with
' insert, alter and delete, and repeats every write and delete in the stores returned by
' MultilojaSelecao. NovoFormLoad selects the store, logs the access, fills the grid and leaves the
' form in CANCELAR. Typing a code or clicking a row makes CarregaEdicao or ObtemDadosDasGrids pick
' INSERIR or ALTERAR. Gravar, Excluir, CarregaEdicao and GravaLog all set properties on the one
' shared cadastro.Produtos.Observacao object just before calling it, so each must set every
' property its call reads. AcoesBotoesFormulario sets the mode first and VerificaPermissoes then
' narrows it by profile.
Option Compare Text
Imports CytaRio
Imports GwLicenca
Public Class frm_cadastro_produto_observacao
    Dim utilitarios As New Funcoes
    Dim cadastro As New Operacoes
    ''' <summary>
    ''' Holds the selected store's data; Cliente(0) supplies the store id and name read across the
    ''' form.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Set by the caller before the form is used. NovoFormLoad switches to this store, and Gravar
    ''' and Excluir use it as the base store for the multi-store replication.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    ''' <summary>
    ''' The three profile flags are only read by VerificaPermissoes after each mode change, and they
    ''' are copied into the group form.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Public PerfilLogado As String = ""
    ''' <summary>
    ''' Current mode, changed only through AcoesBotoesFormulario and read by Novo to toggle F3 and
    ''' by VerificaPermissoes.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum

    Public Sub New()
        InitializeComponent()
        ' Columns are built once here, so later DataSource swaps in CarregaGridObservacoes reuse
        ' them.
        CriaColunasGrids()

    End Sub

    ''' <summary>
    ''' Public, and also run from the Shown handler. It resets the fields and the mode so a reused,
    ''' hidden instance starts clean.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()

            ' If the store cannot be selected the method stops before logging or loading, because
            ' GravaLog and the grid both read Cliente(0).
            If licenca.AlteraDadosEmpresa(idLojaCadastro) = False Then
                MsgBox("Não foi possível obter dados da loja selecionada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            GravaLog("O operador " + NomeOperadorLogado + " acessou o cadastro de observações.", OperacoesFormularioEnum.ACESSO)

            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            CarregaGridObservacoes()
            ' Clearing the code raises EditValueChanged, so CarregaEdicao switches to INSERIR. The
            ' CANCELAR call below must come after it to win.
            txtCodigo.Text = ""
            txtObservacao.Text = ""
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub Fechar()

        Try
            ' Asks for confirmation only while visible, and hides instead of closing so the
            ' instance stays reusable.
            If MyBase.Visible Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                    GravaLog("O operador " + NomeOperadorLogado + " fechou o cadastro de observações.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub
    Public Sub CriaColunasGrids()
        Try
            ' The field names must match the columns of the table returned by
            ' CarregaListagemItensObservacao. Only the first call passes True and the extra final
            ' argument.
            utilitarios.CriaColunaGridGeral(Me.grdViewObservacoes, Me.grdControlObservacoes, True, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewObservacoes, Me.grdControlObservacoes, False, "obs", "Observação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0)
            utilitarios.CriaColunaGridGeral(Me.grdViewObservacoes, Me.grdControlObservacoes, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0)
            utilitarios.CriaColunaGridGeral(Me.grdViewObservacoes, Me.grdControlObservacoes, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0)

            Me.grdViewObservacoes.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub CarregaGridObservacoes()
        Try
            ' Clearing first means a failed load leaves an empty grid rather than stale rows.
            Me.grdControlObservacoes.DataSource = Nothing
            ' The listing is filtered by the store selected in the license, not by idLojaCadastro.
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Me.grdControlObservacoes.DataSource = cadastro.Produtos.Observacao.CarregaListagemItensObservacao(OpcaoAgrupamentoObservacaoEnum.LISTAGEM)
            Me.grdViewObservacoes.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Replacing KeyChar with ChrW(0) drops the key. With CampoMoeda the comma, character 44, is
    ''' also let through. Pasted text is not filtered here, and Gravar checks it again with
    ''' IsNumeric.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(ByVal e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            If CampoMoeda = True Then
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) And e.KeyChar <> Microsoft.VisualBasic.ChrW(44) Then
                    e.KeyChar = ChrW(0)
                End If
            Else
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) Then
                    e.KeyChar = ChrW(0)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub ObtemDadosDasGrids()
        Try
            Dim dr_Dados As DataRow = Nothing

            If Me.grdViewObservacoes.RowCount > 0 Then
                ' An empty grid or a missing focus leaves the fields untouched.
                dr_Dados = Me.grdViewObservacoes.GetFocusedDataRow()
                If IsNothing(dr_Dados) Then Exit Sub

                ' Setting the code triggers CarregaEdicao, which reloads the text from the store.
                ' The next two lines then overwrite it with the grid's value and force ALTERAR.
                txtCodigo.Text = dr_Dados("codigo")
                txtObservacao.Text = dr_Dados("obs")
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub
    Public Sub Gravar()
        Try
            ' F5 and Enter call this directly, so the button state, already narrowed by mode and
            ' profile, acts as the gate.
            If btnGravar.Enabled = False Then Exit Sub

            If IsNumeric(txtCodigo.Text) = False Then
                MsgBox("Código da observação inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                txtCodigo.Focus()
                Exit Sub
            Else
                ' CDbl is used for the range test so codes that do not fit an Integer are rejected
                ' instead of overflowing: "0" and "2147483648" fail, "12" passes.
                If CDbl(txtCodigo.Text) <= 0 Or CDbl(txtCodigo.Text) > Integer.MaxValue Then
                    MsgBox("Código da observação inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                    txtCodigo.Focus()
                    Exit Sub
                End If
            End If
            If txtObservacao.Text = "" Then
                MsgBox("Descrição para a observação inválida!", MsgBoxStyle.Exclamation, "Cydarel")
                txtObservacao.Focus()
                Exit Sub
            End If

            cadastro.Produtos.Observacao.IdLoja = idLojaCadastro
            ' Codes beyond the Integer range are rejected above with a message, so CInt does not
            ' overflow here.
            cadastro.Produtos.Observacao.CodigoObservacao = CInt(txtCodigo.Text)
            ' The text is saved without accents. RemoveAcentuacao is also applied in Excluir.
            cadastro.Produtos.Observacao.Observacao = utilitarios.RemoveAcentuacao(txtObservacao.Text)
            cadastro.Produtos.Observacao.NomeOperador = NomeOperadorLogado
            cadastro.Produtos.Observacao.CodigoOperador = CStr(CodigoOperadorLogado)

            ' The same call serves both Inserir and Alterar, and the form mode is not passed to
            ' it.
            cadastro.Produtos.Observacao.GravarItemObservacao()

            Dim multilojas As List(Of gw_perfil_empresas)
            ' An empty list leaves the save in the base store only.
            multilojas = cadastro.MultilojaSelecao(PerfilLogado, idLojaCadastro, False, CodigoOperadorLogado)

            ' Only IdLoja changes per pass, so every listed store receives the same code, text and
            ' operator set above.
            For x As Long = 0 To multilojas.Count - 1
                cadastro.Produtos.Observacao.IdLoja = multilojas(x).idloja
                cadastro.Produtos.Observacao.GravarItemObservacao()
            Next

            ' Clearing the code fires CarregaEdicao, which leaves the form in INSERIR ready for
            ' the next code.
            txtCodigo.Text = ""
            txtObservacao.Text = ""
            CarregaGridObservacoes()
            txtCodigo.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change of the code text, so typing "1" then "12" makes two lookups. The mode
    ''' follows whether the last value exists in the license's store.
    ''' </summary>
    Public Sub CarregaEdicao()
        Try

            If txtCodigo.Text = "" Then
                txtObservacao.Text = ""
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                Exit Sub
            End If

            ' This overwrites CodigoObservacao on the shared object. On success the lookup leaves
            ' the stored text in Observacao.
            cadastro.Produtos.Observacao.CodigoObservacao = CInt(txtCodigo.Text)
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            If cadastro.Produtos.Observacao.VerificaSeItemDeObservacaoExiste() Then
                txtObservacao.Text = cadastro.Produtos.Observacao.Observacao
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            Else
                txtObservacao.Text = ""
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Chr(13)+Chr(10) splits each caption so the shortcut sits on a second line. CANCELAR disables
    ''' the code, the text and the grid until F3 starts an insert.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(opcao As OperacoesFormularioEnum)
        Try
            Me.acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & Chr(13) + Chr(10) & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & Chr(13) + Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    txtCodigo.Enabled = True
                    Me.lciTxtObservacao.Enabled = True
                    Me.grdControlObservacoes.Enabled = True

                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & Chr(13) + Chr(10) & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & Chr(13) + Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnExcluir.Enabled = True
                    txtCodigo.Enabled = True
                    Me.lciTxtObservacao.Enabled = True
                    Me.grdControlObservacoes.Enabled = True

                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & Chr(13) + Chr(10) & "(F3)"
                    btnGravar.Enabled = False
                    btnGravar.Caption = "Inserir" & Chr(13) + Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    txtCodigo.Enabled = False
                    Me.lciTxtObservacao.Enabled = False
                    Me.grdControlObservacoes.Enabled = False

            End Select

            ' Profile checks run after the mode is applied, so they can only disable what the mode
            ' enabled.
            VerificaPermissoes()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub VerificaPermissoes()
        Try
            ' Gravar is disabled only when the missing right matches the current mode. Excluir is
            ' disabled for any mode without PerfilExcluir.
            If (Not Me.PerfilGravar) And (Me.acaoFormulario = OperacoesFormularioEnum.INSERIR) Then btnGravar.Enabled = False
            If (Not Me.PerfilEditar) And (Me.acaoFormulario = OperacoesFormularioEnum.ALTERAR) Then btnGravar.Enabled = False
            If (Not Me.PerfilExcluir) Then btnExcluir.Enabled = False

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub Novo()
        Try
            ' F3 toggles between the states. INSERIR or ALTERAR goes back to CANCELAR, and
            ' CANCELAR starts an insert.
            ' When the code held text, clearing it raises EditValueChanged and CarregaEdicao moves
            ' the form to INSERIR, so it is cleared before the mode below is applied.
            Dim acaoAnterior As OperacoesFormularioEnum = Me.acaoFormulario
            ' Clearing the code raises EditValueChanged, so CarregaEdicao runs before the mode
            ' below is applied.
            txtCodigo.Text = ""
            If (acaoAnterior = OperacoesFormularioEnum.INSERIR) Or (acaoAnterior = OperacoesFormularioEnum.ALTERAR) Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf (acaoAnterior = OperacoesFormularioEnum.CANCELAR) Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            End If

            txtCodigo.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the shared observation object, so it overwrites IdLoja and the operator fields set by
    ''' any earlier step.
    ''' </summary>
    Public Sub GravaLog(descricaoOcorrencia As String, acao As OperacoesFormularioEnum)
        Try
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.Observacao.CodigoOperador = CodigoOperadorLogado
            cadastro.Produtos.Observacao.NomeOperador = NomeOperadorLogado
            cadastro.Produtos.Observacao.LogOperacao = acao
            cadastro.Produtos.Observacao.LogOcorrencia = descricaoOcorrencia
            cadastro.Produtos.Observacao.GravarLog()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub Excluir()
        Try
            ' F6 reaches here directly, so the button state is the gate, as in Gravar.
            If btnExcluir.Enabled = False Then Exit Sub
            Dim dr_Dados As DataRow = Nothing
            ' The focused row only has to exist; the code that is deleted comes from txtCodigo.
            dr_Dados = Me.grdViewObservacoes.GetFocusedDataRow()
            If IsNothing(dr_Dados) Then Exit Sub
            If MsgBox("Deseja excluir este cadastro de observação?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.Observacao.NomeOperador = NomeOperadorLogado
            cadastro.Produtos.Observacao.CodigoOperador = CodigoOperadorLogado

            cadastro.Produtos.Observacao.CodigoObservacao = CInt(txtCodigo.Text)
            cadastro.Produtos.Observacao.Observacao = utilitarios.RemoveAcentuacao(txtObservacao.Text)

            ' Deletion is blocked only when the observation is alone in its group and that group
            ' is linked to a product. Otherwise it proceeds.
            If cadastro.Produtos.Observacao.VerificarSeObservacaoEUnicaNoGrupo() Then
                If cadastro.Produtos.Observacao.VerificaProdutovinculadoAoGrupoObservacao() Then
                    MsgBox("Não foi possível excluir Observação!" & vbNewLine & "Esta observação está cadastrada em um grupo que está em uso por algum produto.",
                       MsgBoxStyle.Exclamation, "Cydarel")
                    Exit Sub
                End If
            End If

            ' The other stores are processed only when the delete in the license's store returns
            ' True, and their results are not checked.
            If cadastro.Produtos.Observacao.ExcluirItemObservacao Then

                Dim multilojas As List(Of gw_perfil_empresas)
                multilojas = cadastro.MultilojaSelecao(PerfilLogado, idLojaCadastro, False, CodigoOperadorLogado)

                For x As Long = 0 To multilojas.Count - 1
                    cadastro.Produtos.Observacao.IdLoja = multilojas(x).idloja
                    cadastro.Produtos.Observacao.ExcluirItemObservacao()
                Next

                MsgBox("A observação foi excluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                txtCodigo.Text = ""
                txtObservacao.Text = ""
                CarregaGridObservacoes()
                txtCodigo.Focus()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub AbreTelaGrupoObservacao()
        Try
            ' The group form is kept in a shared module field and created only once, then reused
            ' on later calls.
            If IsNothing(mdl_formularios.form_cadastro_produto_grupo_observacao) Then mdl_formularios.form_cadastro_produto_grupo_observacao = New frm_cadastro_produto_grupo_observacao
            ' A store id of zero or less falls back to the license's store, and the value is
            ' stored back into this form as well.
            If idLojaCadastro <= 0 Then
                idLojaCadastro = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            End If

            mdl_formularios.form_cadastro_produto_grupo_observacao.PerfilLogado = PerfilLogado
            mdl_formularios.form_cadastro_produto_grupo_observacao.idLojaCadastro = idLojaCadastro
            mdl_formularios.form_cadastro_produto_grupo_observacao.CodigoOperadorLogado = CodigoOperadorLogado
            mdl_formularios.form_cadastro_produto_grupo_observacao.NomeOperadorLogado = NomeOperadorLogado
            mdl_formularios.form_cadastro_produto_grupo_observacao.PerfilGravar = PerfilGravar
            mdl_formularios.form_cadastro_produto_grupo_observacao.PerfilEditar = PerfilEditar
            mdl_formularios.form_cadastro_produto_grupo_observacao.PerfilExcluir = PerfilExcluir

            cadastro.Operadores.AjustarTelaCheia(mdl_formularios.form_cadastro_produto_grupo_observacao)

            ' Modal, so this form waits until the group form is hidden or closed.
            mdl_formularios.form_cadastro_produto_grupo_observacao.ShowDialog()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    Private Sub frm_cadastro_produto_observacao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loads only when the form is actually visible.
        If MyBase.Visible Then NovoFormLoad()
    End Sub

    Private Sub frm_cadastro_produto_observacao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled. The form only ever hides, through Fechar, so the same
        ' instance and its field values survive to the next time it is shown.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    ''' <summary>
    ''' Shortcut map: F3 new or cancel, F5 save, F6 delete, F7 groups, Esc exit.
    ''' </summary>
    Private Sub frm_cadastro_produto_observacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F6 Then Excluir()
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F7 Then AbreTelaGrupoObservacao()
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' The code field accepts digits and backspace only, without the comma.
        PermiteApenasNumerosEBackSpace(e)
    End Sub

    Private Sub txtObservacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtObservacao.KeyDown
        ' Enter in the text saves immediately, under the same checks as F5.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigo.EditValueChanged
        ' Also fires for programmatic changes, such as the clears in Gravar, Excluir, Novo and
        ' NovoFormLoad.
        CarregaEdicao()
    End Sub

    Private Sub btnSair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnGrupoObservacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGrupoObservacao.ItemClick
        AbreTelaGrupoObservacao()
    End Sub

    Private Sub grdViewObservacoes_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewObservacoes.RowClick
        ' Loads the clicked row into the fields in ALTERAR mode.
        ObtemDadosDasGrids()
    End Sub
End Class
