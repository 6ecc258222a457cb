' Maintains the print sectors of one store: a grid lists the existing records, and a single text
' box is used to insert, alter or delete them. The caller sets the public operator, store and
' permission fields, and showing the form then runs NovoFormLoad, which switches the licence data
' to that store, logs the access and loads the grid. Clicking or moving through grid rows copies a
' row into idSetorImpressao, descricaoAntiga and the text box and puts the form in ALTERAR mode;
' Novo clears them and returns to INSERIR mode. acaoFormulario, assigned only in
' AcoesBotoesFormulario, decides which branch Gravar takes and which permission VerificaPermissoes
' checks.
Option Compare Text

Imports GwEnum
Imports GwCadastro.Operacoes
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports GwLicenca.Gw

Public Class frm_cadastro_setor_impressao
    Private utilitarios As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Its SetorImpressao, Operadores and Log members are filled property by property just before
    ''' each persistence call.
    ''' </summary>
    Private cadastro As New Operacoes

    ''' <summary>
    ''' Must be set by the caller before the form is shown. codigoOperadorLogado has to hold an
    ''' integer string, because Gravar, Excluir and GravarLog pass it through CInt, and an empty or
    ''' non-numeric value throws into their catch blocks.
    ''' </summary>
    Public codigoOperadorLogado As String = ""
    Public nomeOperadorLogado As String = ""
    ''' <summary>
    ''' Store whose sectors are listed and saved; NovoFormLoad makes the licence switch to it and
    ''' closes the form if that fails.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    ''' <summary>
    ''' Read by VerificaPermissoes to disable buttons, and also handed to SetorImpressao on save and
    ''' delete.
    ''' </summary>
    Public perfilGravar As Boolean = False
    Public perfilEditar As Boolean = False
    Public perfilExcluir As Boolean = False

    ''' <summary>
    ''' Id of the row last taken from the grid; Novo sets it to 0, and Gravar passes that value
    ''' along in INSERIR mode.
    ''' </summary>
    Dim idSetorImpressao As Integer = 0
    ''' <summary>
    ''' Description of the row last taken from the grid, sent as DescricaoAntiga when saving; Novo
    ''' does not reset it.
    ''' </summary>
    Dim descricaoAntiga As String = ""

    Dim acaoFormulario As OperacoesFormularioEnum

    Sub New()
        InitializeComponent()
        ' The columns are built once here, after InitializeComponent has created the grid
        ' controls; data is bound later by CarregaGridSetoresImpressao.
        CriaGridSetoresImpressao()
    End Sub

    Public Sub NovoFormLoad()
        Try
            ' Licence data must be loaded before AlteraDadosEmpresa runs and before Cliente(0) is
            ' read for the caption.
            licenca.ObterDadosLicenca()
            If Not (licenca.AlteraDadosEmpresa(idLojaCadastro)) Then
                MsgBox("Não foi possível selecionar a loja informada!", MsgBoxStyle.Critical, "Gw")
                ' Fechar is called with its prompt on, so the user is still asked to confirm
                ' leaving.
                Fechar()
            Else
                GravarLog("O operador " + Me.nomeOperadorLogado + " acessou a tela de cadastro de setores de impressão.", OperacoesFormularioEnum.ACESSO)
                lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
                CarregaGridSetoresImpressao()

                txtDescricaoSetorImpressao.Focus()
                ' Novo clears the box, reloads the grid a second time and sets INSERIR mode, which
                ' also applies the permission checks.
                Novo()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub


    Public Sub CriaGridSetoresImpressao()
        Try
            ' Field names must match the columns returned by
            ' SetorImpressao.CarregaGridSetoresImpressao; "descricao" and "id" are also read by
            ' name from the focused DataRow elsewhere in the form.
            utilitarios.CriaColunaGridGeral(grdViewSetoresImpressao, grdControlSetoresImpressao, True, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewSetoresImpressao, grdControlSetoresImpressao, False, "datahora", "Data de Criação", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewSetoresImpressao, grdControlSetoresImpressao, False, "nome_operador", "Nome do Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewSetoresImpressao, grdControlSetoresImpressao, False, "id", "ID", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewSetoresImpressao.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' When the form is visible, the user confirms unless exibirMsg is False, and only a confirmed
    ''' close writes the SAIDA log. A hidden form is hidden again silently. The form is only hidden
    ''' here, never disposed.
    ''' </summary>
    Public Sub Fechar(Optional ByVal exibirMsg As Boolean = True)
        Try
            If Me.Visible Then
                If Not exibirMsg OrElse MsgBox("Deseja sair?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    GravarLog("O operador " + Me.nomeOperadorLogado + " fechou o cadastro de setores de impressão.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            Else
                Me.Hide()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub


    Public Sub CarregaGridSetoresImpressao()
        Try
            cadastro.Produtos.SetorImpressao.IdLoja = idLojaCadastro

            ' Detaching the old source first makes the grid bind the returned data afresh.
            Me.grdControlSetoresImpressao.DataSource = Nothing
            Me.grdControlSetoresImpressao.DataSource = cadastro.Produtos.SetorImpressao.CarregaGridSetoresImpressao()
            Me.grdViewSetoresImpressao.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Fills SetorImpressao and Operadores from the form state, then branches on acaoFormulario.
    ''' INSERIR saves only when VerificaSeSetrorExite finds no row with the same processed
    ''' description; ALTERAR saves only when no row matches and the user confirms. Any path that
    ''' reaches the end, including a declined confirmation, calls Novo, which clears the box and
    ''' returns to INSERIR mode. The early exits keep the typed text and the mode.
    ''' </summary>
    Public Sub Gravar()
        Try
            If VerificaCampos() = False Then
                Exit Sub
            End If

            cadastro.Produtos.SetorImpressao.IdLoja = idLojaCadastro
            ' The stored description is the text passed through RemoveAcentuacao and trimmed, the
            ' same form that VerificaSeSetrorExite compares against.
            cadastro.Produtos.SetorImpressao.Descricao = utilitarios.RemoveAcentuacao(txtDescricaoSetorImpressao.Text, False, True, 0L, False, False, False, False, False).Trim()
            cadastro.Produtos.SetorImpressao.codigoOperador = CInt(codigoOperadorLogado)
            cadastro.Produtos.SetorImpressao.Nomecompleto = nomeOperadorLogado
            cadastro.Produtos.SetorImpressao.PerfilGravar = perfilGravar
            cadastro.Produtos.SetorImpressao.PerfilEditar = perfilEditar
            cadastro.Produtos.SetorImpressao.IdSetorImpressao = idSetorImpressao
            cadastro.Produtos.SetorImpressao.DescricaoAntiga = descricaoAntiga
            ' NumeroCaixa comes from the licence's first client entry, loaded in NovoFormLoad.
            cadastro.Produtos.SetorImpressao.NumeroCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)

            cadastro.Operadores.IdLoja = idLojaCadastro
            cadastro.Operadores.NomeCompleto = nomeOperadorLogado
            cadastro.Operadores.CodigoOperador = CInt(codigoOperadorLogado)

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                ' Example: rows hold "COZINHA" and "BAR". If the processed text is "cozinha", the
                ' text comparison matches the first row, the function returns False and the
                ' duplicate message is shown. With "COPA", no row matches and Gravar(False) runs.
                If VerificaSeSetrorExite() = False Then
                    MsgBox("Já existe um setor de impressão com esta descrição!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                Else

                    cadastro.Produtos.SetorImpressao.Gravar(False)
                    GravarLog("O operador " + nomeOperadorLogado + " inseriu o setor de impressão" + txtDescricaoSetorImpressao.Text, OperacoesFormularioEnum.INSERIR, idSetorImpressao)
                    MsgBox("Setor de impressão gravado com sucesso!", MsgBoxStyle.Information, "Gw")
                End If
            End If

            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                ' In ALTERAR mode, a match against any row, including the selected one left
                ' unchanged, returns False and is reported as no alteration. A description
                ' different from every row is saved with Gravar(True).
                If VerificaSeSetrorExite() = False Then
                    MsgBox("Nenhuma alteração neste setor de impressão!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                Else
                    If MsgBox("Deseja alterar este setor de impressão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        cadastro.Produtos.SetorImpressao.Gravar(True)
                        GravarLog("O operador " + nomeOperadorLogado + " alterou o setor de impressao " + txtDescricaoSetorImpressao.Text, OperacoesFormularioEnum.ALTERAR, idSetorImpressao)
                        MsgBox("Setor de impressão alterado com sucesso!", MsgBoxStyle.Information, "Gw")
                    End If
                End If
            End If
            Novo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the focused grid row after the box's description is checked against it and the user
    ''' confirms. The id sent is read from the focused row, not from idSetorImpressao.
    ''' </summary>
    Public Sub Excluir()
        Try
            Dim row As DataRow = Nothing

            If Me.grdViewSetoresImpressao.RowCount <= 0 Then
                Exit Sub
            End If

            row = grdViewSetoresImpressao.GetFocusedDataRow()

            If (IsNothing(row)) Then
                Exit Sub
            End If

            If VerificaCampos() = False Then
                Exit Sub
            End If

            ' Deletion proceeds only when the typed text matches the description of the focused
            ' row read above, whose id is the one deleted.
            If VerificaSeSetrorExite() = True OrElse utilitarios.RemoveAcentuacao(txtDescricaoSetorImpressao.Text, False, True, 0L, False, False, False, False, False).Trim() <> row("descricao").ToString() Then
                MsgBox("Não foi possivel excluir setor de impressão!" + Chr(13) + Chr(10) + "Verifique se o setor está cadastrado.", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            ' Example: the focused row is "BAR" and the processed text is "bar".
            ' VerificaSeSetrorExite finds the row and returns False, and Option Compare Text makes
            ' "bar" <> "BAR" False, so the confirmation is asked.
            If MsgBox("Deseja excluir setor de impressão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                cadastro.Produtos.SetorImpressao.IdSetorImpressao = CInt(row("id"))
                cadastro.Produtos.SetorImpressao.PerfilExcluir = perfilExcluir
                cadastro.Produtos.SetorImpressao.Nomecompleto = nomeOperadorLogado
                cadastro.Produtos.SetorImpressao.codigoOperador = CInt(codigoOperadorLogado)
                cadastro.Produtos.SetorImpressao.IdLoja = idLojaCadastro
                ' DescricaoAntiga carries the deleted row's description, read from the row rather
                ' than from the box.
                cadastro.Produtos.SetorImpressao.DescricaoAntiga = CStr(row("descricao"))
                cadastro.Produtos.SetorImpressao.NumeroCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)

                cadastro.Produtos.SetorImpressao.Excluir()

                ' Novo runs before the success message, so the grid is already reloaded when the
                ' message appears.
                Novo()
                MsgBox("Setor de impressão excluído com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the box; unlike Novo, it leaves idSetorImpressao, the mode and the grid as they
    ''' are.
    ''' </summary>
    Public Sub LimparCampos()
        Try
            txtDescricaoSetorImpressao.Text = ""
            txtDescricaoSetorImpressao.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Public Sub CapturaDadosDaGrid()
        Try
            If Me.grdViewSetoresImpressao.RowCount <= 0 Then
                Exit Sub
            End If

            Dim row As DataRow = grdViewSetoresImpressao.GetFocusedDataRow()

            If (IsNothing(row)) Then
                Exit Sub
            End If

            ' Both the id and the original description are kept so that an alteration can send
            ' them with the new text.
            idSetorImpressao = CInt(row("id"))
            descricaoAntiga = CStr(row("descricao"))
            txtDescricaoSetorImpressao.Text = row("descricao").ToString()
            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Both buttons are enabled first, and VerificaPermissoes then disables whatever the profile
    ''' forbids, so this order matters. VerificaPermissoes by itself never re-enables a button.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao
            Select Case opcao

                Case OperacoesFormularioEnum.INSERIR
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" + Chr(13) + Chr(10) + "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = True

                Case OperacoesFormularioEnum.ALTERAR
                    Me.btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" + Chr(13) + Chr(10) + "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    Me.btnExcluir.Enabled = True

            End Select

            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only disables buttons. In INSERIR mode the save button depends on perfilGravar, in ALTERAR
    ''' mode on perfilEditar, and the delete button depends on perfilExcluir in both. Any other
    ''' value of acaoFormulario leaves the buttons as they are.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                If perfilGravar = False Then
                    btnGravar.Enabled = False
                End If

                If perfilExcluir = False Then
                    btnExcluir.Enabled = False
                End If
            End If

            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                If perfilEditar = False Then
                    btnGravar.Enabled = False
                End If
                If perfilExcluir = False Then
                    btnExcluir.Enabled = False
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Public Sub Novo()
        Try
            txtDescricaoSetorImpressao.Text = ""

            ' Reset to 0 so that Gravar in INSERIR mode sends no id from an earlier grid
            ' selection.
            idSetorImpressao = 0
            txtDescricaoSetorImpressao.Focus()
            CarregaGridSetoresImpressao()

            AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The store id comes from the licence's first client rather than from idLojaCadastro. Any
    ''' failure is caught here, so a logging error does not abort the caller's operation.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CInt(codigoOperadorLogado)
            cadastro.Log.NomeOperador = nomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_SETOR_IMPRESSAO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Public Function VerificaCampos() As Boolean
        Try
            ' An empty box or text of only spaces is refused here.
            If txtDescricaoSetorImpressao.Text.Trim() = "" Then
                MsgBox("Preencha uma descrição ou selecione um setor!", MsgBoxStyle.Exclamation, "Gw")
                txtDescricaoSetorImpressao.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            ' An exception returns False without being logged, and callers treat that as invalid
            ' input.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False when some grid row's description equals the processed text, and True when none
    ''' does or when the box is empty; callers read False as a match. An exception is logged and
    ''' returns False, the same answer as a match.
    ''' </summary>
    Public Function VerificaSeSetrorExite() As Boolean

        Try
            Dim row As DataRow
            Dim descricao As String = txtDescricaoSetorImpressao.Text.Trim()

            If descricao = "" Then
                Return True
            End If

            descricao = utilitarios.RemoveAcentuacao(txtDescricaoSetorImpressao.Text, False, True, 0L, False, False, False, False, False).Trim()

            row = Nothing

            ' Rows are read by view row handle, from 0 to RowCount - 1.
            For i As Integer = 0 To Me.grdViewSetoresImpressao.RowCount - 1
                row = Me.grdViewSetoresImpressao.GetDataRow(i)
                If (Me.grdViewSetoresImpressao.RowCount > 0) Then
                    ' Option Compare Text makes this comparison case-insensitive. The row's
                    ' description is compared against the accent-stripped, trimmed text, as
                    ' Gravar stores it.
                    If (descricao = row("descricao").ToString()) Then
                        Return False
                    End If
                Else
                    Return False
                End If
            Next

            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shown is raised only the first time the form is displayed, so hiding and showing the same
    ''' instance again does not rerun the load.
    ''' </summary>
    Private Sub frm_cadastro_setor_impressao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_cadastro_setor_impressao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled and the form only hidden, so the instance and its
        ' fields stay alive for reuse. Other closes, such as application exit, are let through.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Fechar(False)
        End If
    End Sub

    ''' <summary>
    ''' Escape asks to close, F5 saves, Delete or F6 deletes, F3 starts a new record, and Down moves
    ''' focus to the grid. Save and delete keys require their buttons to be enabled, so the profile
    ''' permissions apply to keys as well.
    ''' </summary>
    Private Sub frm_cadastro_setor_impressao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Nothing runs while the form is disabled.
        If Not Me.Enabled Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.F5 And btnGravar.Enabled = True Then
            Gravar()
        End If

        If e.KeyCode = Keys.Delete And btnExcluir.Enabled = True Then
            Excluir()
        End If

        If e.KeyCode = Keys.F6 And btnExcluir.Enabled = True Then
            Excluir()
        End If

        If e.KeyCode = Keys.F3 Then
            Novo()
        End If

        If e.KeyCode = Keys.Down Then
            grdViewSetoresImpressao.Focus()
        End If

    End Sub

    Private Sub btnSair_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSair.ItemClick
        Fechar()
    End Sub

    Private Sub txtDescricaoSetorImpressao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoSetorImpressao.KeyDown
        If Not Me.Enabled Then
            Exit Sub
        End If

        ' Enter in the box saves only when the save button is enabled.
        If e.KeyCode = Keys.Enter And btnGravar.Enabled = True Then
            Gravar()
        End If
    End Sub

    Private Sub grdViewSetoresImpressao_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewSetoresImpressao.RowClick
        ' The clicked row becomes the record being edited.
        CapturaDadosDaGrid()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    ''' <summary>
    ''' By the time KeyUp fires, the arrow or Tab key has already moved the focused row, so the box
    ''' is reloaded from the newly focused row.
    ''' </summary>
    Private Sub grdViewSetoresImpressao_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSetoresImpressao.KeyUp
        If Not Me.Enabled Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Then
            CapturaDadosDaGrid()
        End If

        If e.KeyCode = Keys.Down Then
            CapturaDadosDaGrid()
        End If

        If e.KeyCode = Keys.Tab Then
            CapturaDadosDaGrid()
        End If

    End Sub
End Class
