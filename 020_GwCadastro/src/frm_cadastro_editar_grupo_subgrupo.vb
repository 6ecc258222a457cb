' Renames either a product group or one of its subgroups, choosing the mode from idGrupo: zero or
' less edits the group, more than zero edits the subgroup. The caller fills the public fields,
' then the Shown event runs NovoFormLoad, which loads licence data, logs the access and fills the
' text boxes through VerificaSeEGrupoOuSubGrupo. Gravar normalizes the new name and rejects
' duplicates through VerificaSeGrupoSubgrupoExiste. It applies the change to the register store
' and then to each store from MultilojaSelecao, logs it and hides the form. Errors in each method
' go to GravaErroGeral instead of propagating, and Option Compare Text makes the string equality
' tests ignore letter case.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports GwEnum.Enuns

Public Class frm_cadastro_editar_grupo_subgrupo

#Region "Declarações gerais"

    Dim utilitarios As New CytaRio.Funcoes
    Dim cadastro As New Operacoes
    Dim licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Set by the caller before the form is shown; GrupoAtual and SubGrupoAtual are copied into the
    ''' text boxes, and idGrupo picks group or subgroup editing.
    ''' </summary>
    Public idLojaCadastro As Integer
    Public NomeOperadorLogado As String
    Public CodigoOperadorLogado As Integer
    Public idGrupo As Integer
    Public GrupoAtual As String
    Public SubGrupoAtual As String
#End Region

#Region "Métodos gerais"

#Region "Suportando métodos"
    ''' <summary>
    ''' Stops before logging if AlteraDadosEmpresa reports failure, so the form then shows no store
    ''' name and empty fields.
    ''' </summary>
    Public Sub NovoFormLoad()

        Try
            licenca.ObterDadosLicenca()
            If (licenca.AlteraDadosEmpresa(idLojaCadastro) = False) Then
                MsgBox("Não foi possível obter dados da loja informada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' GravarLog reads the store id from licenca.Cliente(0), so this call must come after
            ' ObterDadosLicenca and AlteraDadosEmpresa have run.
            GravarLog("O operador " + NomeOperadorLogado + " acessou a tela de alteração de grupo e subgrupo.", OperacoesFormularioEnum.ACESSO)

            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            VerificaSeEGrupoOuSubGrupo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' With Menssagem True the operator must confirm; Gravar passes False after a successful save.
    ''' An invisible form is left alone, and the form is only hidden, never disposed.
    ''' </summary>
    Public Sub Fechar(Optional Menssagem As Boolean = True)
        Try
            If (Menssagem = True) Then
                If Me.Visible Then
                    If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                        GravarLog("O operador " + NomeOperadorLogado + " fechou a tela de alteração do grupo e subgrupo.", OperacoesFormularioEnum.SAIDA)

                        Me.Hide()
                    End If
                End If
            Else
                If Me.Visible Then
                    GravarLog("O operador " + NomeOperadorLogado + " fechou a tela de alteração do grupo e subgrupo.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    Public Sub Gravar()
        Try
            Dim msg As String
            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
            cadastro.Produtos.GrupoSubgrupo.NomeCompleto = NomeOperadorLogado
            cadastro.Produtos.GrupoSubgrupo.CodigoOperador = CodigoOperadorLogado
            cadastro.Operadores.NomeCompleto = NomeOperadorLogado
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
            cadastro.Operadores.IdLoja = idLojaCadastro
            ' Loads the operator by code so that Operadores.Perfil is filled before
            ' MultilojaSelecao uses it to choose the stores.
            cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)

            If MsgBox("Tem certeza de que deseja editar grupo ou subgrupo?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                If idGrupo <= 0 Then
                    ' The typed text goes through the same RemoveAcentuacao call and Trim before
                    ' the empty test, the duplicate test, storage and the log, so all four see one
                    ' value; input of only spaces becomes empty and stops here.
                    If String.IsNullOrEmpty(utilitarios.RemoveAcentuacao(txtGrupoSubgrupoNovo.Text, False, True, 0L, False, False, False, False, False).Trim) Then
                        MsgBox("Não foi possível editar grupo!" + vbNewLine + "Informe o novo grupo!", MsgBoxStyle.Exclamation, "Gw")
                        txtGrupoSubgrupoNovo.Focus()
                        Exit Sub
                    End If
                    If VerificaSeGrupoSubgrupoExiste(utilitarios.RemoveAcentuacao(txtGrupoSubgrupoNovo.Text, False, True, 0L, False, False, False, False, False).Trim) Then
                        MsgBox("Não foi possível editar grupo!" + vbNewLine + "Grupo informado já existe!", MsgBoxStyle.Exclamation, "Gw")
                        txtGrupoSubgrupoNovo.Focus()
                        Exit Sub
                    Else
                        cadastro.Produtos.GrupoSubgrupo.Grupo = utilitarios.RemoveAcentuacao(txtGrupoSubgrupoNovo.Text, False, True, 0L, False, False, False, False, False).Trim
                        ' The old name is taken from the text box as shown, while the new one is
                        ' normalized.
                        cadastro.Produtos.GrupoSubgrupo.GrupoAntigo = txtGrupoAtual.Text


                        ' Updates the register store first, then each store in the list; IdLoja on
                        ' the shared object is overwritten each pass, so it holds the last store's
                        ' id afterwards. Disabling the form makes the key handlers ignore Enter
                        ' and F5 while the loop runs.
                        cadastro.Produtos.GrupoSubgrupo.AtualizarGrupo()

                        Dim lojas = cadastro.MultilojaSelecao(cadastro.Operadores.Perfil, idLojaCadastro, False, CodigoOperadorLogado)
                        If IsNothing(lojas) = False Then
                            Me.Enabled = False

                            For Each l In lojas
                                cadastro.Produtos.GrupoSubgrupo.IdLoja = l.idloja

                                cadastro.Produtos.GrupoSubgrupo.AtualizarGrupo()
                            Next

                            Me.Enabled = True
                        End If

                        msg = "Grupo editado"

                        GravarLog(" O operador " + NomeOperadorLogado + " alterou o Grupo " + txtGrupoAtual.Text + " para " + utilitarios.RemoveAcentuacao(txtGrupoSubgrupoNovo.Text, False, True, 0L, False, False, False, False, False).Trim, OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog, 0)
                    End If
                Else
                    ' The subgroup branch has no empty check: when the new box is empty, the IIf
                    ' below keeps the current subgroup name, so only the group value and stores
                    ' are rewritten.
                    Dim lojas = cadastro.MultilojaSelecao(cadastro.Operadores.Perfil, idLojaCadastro, False, CodigoOperadorLogado)
                    ' Passing True compares only the subgroup column, across every group of the
                    ' store, so a name used under any group blocks the change.
                    If VerificaSeGrupoSubgrupoExiste(utilitarios.RemoveAcentuacao(txtGrupoSubgrupoNovo.Text, False, True, 0L, False, False, False, False, False).Trim, True) Then
                        MsgBox("Não foi possível editar subgrupo!" + vbNewLine + "Subgrupo informado já existe em outro grupo!", MsgBoxStyle.Exclamation, "Gw")
                        txtGrupoSubgrupoNovo.Focus()
                        Exit Sub
                    Else
                        cadastro.Produtos.GrupoSubgrupo.Subgrupo = IIf(String.IsNullOrEmpty(txtGrupoSubgrupoNovo.Text), txtSubgrupoAtual.Text, utilitarios.RemoveAcentuacao(txtGrupoSubgrupoNovo.Text, False, True, 0L, False, False, False, False, False).Trim)
                        cadastro.Produtos.GrupoSubgrupo.IdGrupo = idGrupo
                        cadastro.Produtos.GrupoSubgrupo.SubGrupoAntigo = txtSubgrupoAtual.Text
                        ' Unlike the group branch, here the group name is normalized before it is
                        ' sent, together with IdGrupo and the old subgroup name that identify the
                        ' record.
                        cadastro.Produtos.GrupoSubgrupo.Grupo = utilitarios.RemoveAcentuacao(txtGrupoAtual.Text, False, True, 0L, False, False, False, False, False).Trim

                        cadastro.Produtos.GrupoSubgrupo.AtualizaSubGrupo()

                        If IsNothing(lojas) = False Then
                            Me.Enabled = False

                            For Each l In lojas
                                cadastro.Produtos.GrupoSubgrupo.IdLoja = l.idloja

                                cadastro.Produtos.GrupoSubgrupo.AtualizaSubGrupo()
                            Next
                            Me.Enabled = True
                        End If

                        msg = "Subgrupo editado"
                        ' The log uses the normalized old subgroup and the raw typed text for the
                        ' new one.
                        GravarLog("O operador " + NomeOperadorLogado + " alterou o Subgrupo " + utilitarios.RemoveAcentuacao(txtSubgrupoAtual.Text, False, True, 0L, False, False, False, False, False) + " para " + txtGrupoSubgrupoNovo.Text, OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog, 0)

                    End If
                End If

                ' msg is set in both branches, and this line is reached only when neither branch
                ' exited early.
                MsgBox(msg + " com sucesso!", MsgBoxStyle.Information, "Gw")
                Fechar(False)
            End If

        Catch ex As Exception
            ' Re-enables the form so that an exception inside a store loop does not leave it
            ' locked.
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the label and subgroup field visibility from idGrupo, then clears all three boxes and
    ''' copies GrupoAtual and SubGrupoAtual into them, so the new-name box always starts empty.
    ''' </summary>
    Public Sub VerificaSeEGrupoOuSubGrupo()

        Try
            'Se não existir grupo selecionado, edita o grupo
            If idGrupo <= 0 Then

                lciSubGrupoArual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciGrupoSubGrupoNovo.Text = "Novo Grupo"
            End If

            'Se existir grupo selecionado, edita o subgrupo
            If idGrupo > 0 Then

                lciSubGrupoArual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciGrupoSubGrupoNovo.Text = "Novo Subgrupo"
            End If

            txtGrupoAtual.Text = ""
            txtSubgrupoAtual.Text = ""
            txtGrupoSubgrupoNovo.Text = ""
            txtGrupoAtual.Text = GrupoAtual
            txtSubgrupoAtual.Text = SubGrupoAtual
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Public Sub GravarLog(ByVal descricaoOcorrencia As String, operacao As OperacoesFormularioEnum,
                         Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try

            ' The log store comes from the licence data, not from idLojaCadastro.
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_SUBGRUPO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia

            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub


    ''' <summary>
    ''' Returns True when any row of the store's group and subgroup table matches the name in the
    ''' chosen column. Example: a row with grupo "Bebidas" and input "bebidas" returns True because
    ''' comparison ignores case. An empty table, no match or an exception all return False, so an
    ''' error is treated as no duplicate.
    ''' </summary>
    Public Function VerificaSeGrupoSubgrupoExiste(grupoOuSubgrupo As String, Optional VerificaApenasSubGrupo As Boolean = False) As Boolean
        Try
            Dim tabela_grupo_subgrupo As New DataTable
            ' Resets the shared IdLoja to the register store, since the check must read that
            ' store's rows.
            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro

            ' The sort order does not matter to the linear scan below, which stops at the first
            ' match.
            tabela_grupo_subgrupo = cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(OrdenacaoCadastrosGerais.SUBGRUPO, False)

            If tabela_grupo_subgrupo.Rows.Count > 0 Then

                For i = 0 To tabela_grupo_subgrupo.Rows.Count - 1

                    If VerificaApenasSubGrupo = True Then
                        If (tabela_grupo_subgrupo.Rows(i).Item("subgrupo") = grupoOuSubgrupo) Then
                            Return True
                        End If
                    Else

                        If (tabela_grupo_subgrupo.Rows(i).Item("grupo") = grupoOuSubgrupo) Then
                            Return True
                        End If

                    End If
                Next
            End If
            Return False


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
            Return False
        End Try
    End Function

#End Region

#End Region

#Region "Eventos de tela"

    'Exibido
    Private Sub frm_cadastro_editar_grupo_subgrupo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Setup runs only while the form is visible.
        If (Me.Visible = True) Then NovoFormLoad()
    End Sub

    'Encerra o formulário
    Private Sub frm_cadastro_editar_grupo_subgrupo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled. Fechar hides the form instead, so the same instance is kept
        ' and shown again later.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        ' Cancelling the user's close keeps the instance alive, and Fechar then asks for
        ' confirmation and hides it.
        e.Cancel = True
        Fechar()
    End Sub
    'Ação dos botões
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    'Caixa de texto
    Private Sub txtGrupoSubgrupoNovo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGrupoSubgrupoNovo.KeyDown
        ' Ignores Enter while Gravar has disabled the form, so a second save cannot start inside
        ' the store loop.
        If Not Me.Enabled Then Exit Sub
        If (e.KeyCode = Keys.Enter) Then
            Gravar()
        End If
    End Sub

    'Tela
    Private Sub frm_cadastro_editar_grupo_subgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 saves and Escape closes with confirmation, both blocked while the form is disabled.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub
#End Region

End Class
