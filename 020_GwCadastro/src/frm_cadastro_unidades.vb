Option Compare Text

Imports CytaRio
Imports GwEnum
Imports DevExpress.Utils

Public Class frm_cadastro_unidades

    ''' <summary>
    ''' Objeto com as funcções utilitarias
    ''' </summary>
    ''' <remarks></remarks>
    Dim utilitarios As New Funcoes

    ''' <summary>
    ''' Objeto para operações de cadastro
    ''' </summary>
    ''' <remarks></remarks>
    Dim cadastro As New Operacoes

    ''' <summary>
    ''' Objeto para verificar a licença do sistema
    ''' </summary>
    ''' <remarks></remarks>
    Dim licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Propriedade que armazena o código do operador logado
    ''' </summary>
    ''' <remarks></remarks>
    Public CodigoOperadorLogado As Integer = 0


    ''' <summary>
    ''' Propriedade que armazena o nome do operador logado
    ''' </summary>
    ''' <remarks></remarks>
    Public NomeOperadorLogado As String = ""


    ''' <summary>
    ''' Propriedade que verificar a permissão do operador para 
    ''' gravar um registro
    ''' </summary>
    ''' <remarks></remarks>
    Public PerfilGravar As Boolean = False

    ''' <summary>
    ''' Propriedade que verificar a permissão do operador para 
    ''' editar um registro
    ''' </summary>
    ''' <remarks></remarks>
    Public PerfilEditar As Boolean = False


    ''' <summary>
    ''' Propriedade que verificar a permissão do operador para 
    ''' excluir um registro
    ''' </summary>
    ''' <remarks></remarks>
    Public PerfilExcluir As Boolean = False

    ''' <summary>
    ''' Propriedade que armazena o ID da loja
    ''' </summary>
    ''' 
    ''' <remarks></remarks>
    Public idLojaCadastro As Integer = 0


    ''' <summary>
    ''' Variável que controla o botão que inicia as operações
    ''' </summary>
    ''' <remarks></remarks>
    Private acaoFormulario As OperacoesFormularioEnum

    ''' <summary>
    ''' Carrega os dados iniciais da operaçõo para
    ''' inserir,alterar,excluir 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        CriaGridUnidades()


    End Sub


    ''' <summary>
    ''' Configurações iniciais do formulário
    ''' </summary>
    ''' 
    ''' 
    ''' <remarks></remarks>
    Public Sub NovoFormLoad()
        ' Every method here reports errors through GravaErroGeral, so no exception reaches the
        ' caller or the event handler.
        Try

            licenca.ObterDadosLicenca()

            ' If the store cannot be selected, Fechar is called. While visible, Fechar asks the
            ' operator first, so the form can stay open if the answer is No.
            If Not ((licenca.AlteraDadosEmpresa(idLojaCadastro))) Then
                MsgBox("Não foi possível selecionar a loja informada!", MsgBoxStyle.Critical, "Gw")
                Fechar()
                Return
            End If


            ' Must run after AlteraDadosEmpresa, because GravarLog takes the store id from
            ' licenca.Cliente(0) rather than from idLojaCadastro.
            GravarLog("O operador " & NomeOperadorLogado & " acessou o cadastro de unidades de vendas.", OperacoesFormularioEnum.ACESSO)


            ' The status bar shows the trade name of the first client record after the store
            ' switch.
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            Novo()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Geração do grid utilizado para seleção de cadastrados
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CriaGridUnidades()
        Try

            ' Columns are built once in the constructor, not on each show. The field names must
            ' match the table returned by CarregaGridUnidades.
            utilitarios.CriaColunaGridGeral(grdViewUnidades, grdControlUnidades, True, "id", "ID", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0.0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewUnidades, grdControlUnidades, False, "unidade", "Unidade", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewUnidades, grdControlUnidades, False, "descricao", "Descrição", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewUnidades, grdControlUnidades, False, "tipo_qtd", "Tipo", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewUnidades, grdControlUnidades, False, "tipo_descricao", "Tipo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewUnidades, grdControlUnidades, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewUnidades, grdControlUnidades, False, "datahora", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            grdViewUnidades.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

   
    ''' <summary>
    ''' Fechamento do formulário
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Fechar()

        Try
            ' When the form is already hidden, it is hidden again without asking and without
            ' logging an exit.
            If Me.Visible Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou o cadastro de unidade de vendas.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            Else
                Me.Hide()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega todos os dados para o grid de registros existentes
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaGridUnidades()
        Try
            ' The loader reads IdLoja, so it is set first to list only this store's units.
            cadastro.Produtos.UnidadeCadastro.IdLoja = idLojaCadastro
            ' Clearing the source first drops the previous binding before the new table is
            ' attached.
            grdControlUnidades.DataSource = Nothing
            grdControlUnidades.DataSource = cadastro.Produtos.UnidadeCadastro.CarregaGridUnidades()
            grdViewUnidades.BestFitColumns()


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub


    ''' <summary>
    ''' Captura os dados do grid de registros
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CapturaDadosGrid()
        Try
            ' An empty grid or no focused row leaves the fields unchanged.
            If Not (grdViewUnidades.RowCount > 0) Then Exit Sub

            Dim drUnidade As DataRow = grdViewUnidades.GetFocusedDataRow
            If IsNothing(drUnidade) Then Exit Sub

            ' Column names here must match those created in CriaGridUnidades.
            rdoTipoUnidade.EditValue = drUnidade.Item("tipo_qtd")
            txtUnidadeSigla.Text = drUnidade.Item("unidade")
            txtUnidadeDescricao.Text = drUnidade.Item("descricao")

            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Método que insere/altera os registros no banco 
    ''' e/ou por meio da licença
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Gravar()
        Try

            Dim mensagem As String = ""

            If Not VerificaCampos() Then Exit Sub


            ' GravarUnidade and VerificaSeUnidadeExiste take no arguments, so these properties
            ' must be filled before either is called.
            cadastro.Produtos.UnidadeCadastro.IdLoja = idLojaCadastro
            cadastro.Produtos.UnidadeCadastro.NomeOperador = NomeOperadorLogado
            cadastro.Produtos.UnidadeCadastro.CodigoOperador = CodigoOperadorLogado
            ' The sigla is the key sent for save and delete. It is uppercased and limited to 6
            ' characters by the editor, then stripped of accents and trimmed here.
            cadastro.Produtos.UnidadeCadastro.Unidade = utilitarios.RemoveAcentuacao(txtUnidadeSigla.Text, False, True, 0L, False, False, False, False, False).Trim
            cadastro.Produtos.UnidadeCadastro.Descricao = utilitarios.RemoveAcentuacao(txtUnidadeDescricao.Text, False, True, 0L, False, False, False, False, False).Trim

            cadastro.Operadores.IdLoja = idLojaCadastro
            cadastro.Operadores.NomeCompleto = NomeOperadorLogado
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado

            ' Nothing is stored as 0, the "Inteiro" item. The radio items carry 0 for Inteiro and
            ' 1 for Fracionado.
            If IsNothing(rdoTipoUnidade.EditValue) Then
                cadastro.Produtos.UnidadeCadastro.TipoUnidade = 0
            Else
                cadastro.Produtos.UnidadeCadastro.TipoUnidade = rdoTipoUnidade.EditValue
            End If


            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then

                ' In INSERIR mode an existing sigla is not rejected. The check only picks the
                ' wording "alterada" or "inserida", GravarUnidade is called either way, and the
                ' log still records INSERIR.
                If cadastro.Produtos.UnidadeCadastro.VerificaSeUnidadeExiste() Then
                    mensagem = "alterada"
                Else
                    mensagem = "inserida"
                End If

                cadastro.Produtos.UnidadeCadastro.GravarUnidade()


                ' Reads IdUnidadeReferenteLog only after GravarUnidade has run.
                GravarLog("O operador " & NomeOperadorLogado & " inseriu o cadastro de unidade " & txtUnidadeSigla.Text, OperacoesFormularioEnum.INSERIR, cadastro.Produtos.UnidadeCadastro.IdUnidadeReferenteLog)

            End If


            ' Aqui será alterado
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then

                ' If the operator answers No, mensagem stays empty, so no success message appears,
                ' but Novo still clears the fields.
                If MsgBox("Deseja editar esta unidade?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                    cadastro.Produtos.UnidadeCadastro.GravarUnidade()
                    GravarLog("O operador " & NomeOperadorLogado & " alterou o cadastro de unidade " & txtUnidadeSigla.Text, OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.UnidadeCadastro.IdUnidadeReferenteLog)

                    mensagem = "alterada"
                End If


            End If

            If mensagem <> "" Then MsgBox("Unidade foi " & mensagem & " com sucesso!", MsgBoxStyle.Information, "Gw")
            ' Always returns the form to INSERIR mode and reloads the grid, including after a
            ' declined edit.
            Novo()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub
    ''' <summary>
    ''' Método que controla os botões para as operações de
    ''' inserir, alterar e excluir
    ''' </summary>
    ''' <param name="opcao">Operação que será feira no banco de dados</param>
    ''' <remarks></remarks>
    Public Sub AcoesBotoesFormulario(opcao As OperacoesFormularioEnum)
        Try
            'No módulo atual só exclui um registro
            acaoFormulario = opcao


            ' Only INSERIR and ALTERAR change the buttons. Any other value leaves them as they
            ' were before the permission check.
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnExcluir.Enabled = True
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                Case OperacoesFormularioEnum.ALTERAR
                    btnExcluir.Enabled = True
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
            End Select

            ' Must come after the Select, which re-enables both buttons. This call can only
            ' disable them again based on the operator's profile.
            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Verifica outras permissões do operador de acordo com 
    ''' o seu perfil de acesso.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VerificaPermissoes()
        Try

            'Verifica se o operador tem 
            'permissão para gravar ou editar
            If Not PerfilGravar And acaoFormulario = OperacoesFormularioEnum.INSERIR Then btnGravar.Enabled = False
            If Not PerfilEditar And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then btnGravar.Enabled = False
            ' Permissions only ever disable buttons, so a denied operator stays blocked until
            ' AcoesBotoesFormulario re-enables them.
            If Not PerfilExcluir Then btnExcluir.Enabled = False

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

   
    ''' <summary>
    ''' Método que reseta o formulário para a operação de INSERIR
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Novo()
        Try


            txtUnidadeSigla.Text = ""
            txtUnidadeDescricao.Text = ""
            rdoTipoUnidade.EditValue = 0


            txtUnidadeSigla.Focus()
            'Começo uma nova inserção
            'ou seja, todos os botões serão exibidos
            AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            CarregaGridUnidades()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Exclui o registro selecionado
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirUnidade()
        Try

            ' Deletion is keyed by the sigla typed or loaded into the box, not by the grid row id.
            ' An empty box is refused.
            If txtUnidadeSigla.Text = "" Then
                MsgBox("Selecione um registro para excluir!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            cadastro.Produtos.UnidadeCadastro.IdLoja = idLojaCadastro
            cadastro.Produtos.UnidadeCadastro.NomeOperador = NomeOperadorLogado
            cadastro.Produtos.UnidadeCadastro.CodigoOperador = CodigoOperadorLogado
            cadastro.Produtos.UnidadeCadastro.Unidade = utilitarios.RemoveAcentuacao(txtUnidadeSigla.Text, False, True, 0L, False, False, False, False, False).Trim

            cadastro.Operadores.NomeCompleto = NomeOperadorLogado
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
            cadastro.Operadores.IdLoja = idLojaCadastro

            If MsgBox("Deseja excluir esta unidade?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                ' Existence and linked products are checked only after confirmation. Units still
                ' used by products cannot be deleted.
                If Not cadastro.Produtos.UnidadeCadastro.VerificaSeUnidadeExiste() Then
                    MsgBox("Não foi possível excluir registro!" & vbNewLine & "Unidade não cadastrada!", MsgBoxStyle.Exclamation, "Gw")
                    ' These exits skip Novo, so the fields keep the rejected sigla.
                    Exit Sub
                End If

                If cadastro.Produtos.UnidadeCadastro.VerificaProdutoVinculado Then
                    MsgBox("Não foi possível excluir registro!" & vbNewLine & "Há produtos usando esta unidade!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub

                End If

                cadastro.Produtos.UnidadeCadastro.ExcluirUnidade()
                MsgBox("Unidade excluída com sucesso!", MsgBoxStyle.Information, "Gw")
            End If

            ' Runs whether the operator confirmed or not.
            Novo()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub


    ''' <summary>
    ''' Método que grava o log do sistema
    ''' </summary>
    ''' <param name="descricaoOcorrencia">Operação que está sendo tomada para consulta posterior em caso de erro</param>
    ''' <param name="operacao">Tipo da operação que foi tomada pelo usuário de acordo com TipoOperacaoLog</param>
    ''' <param name="codigoReferencia">ID do registro do cliente sendo afetado pela operação</param>
    ''' <param name="idTransacao">Identificar de transação em lote a qual o log pertence, caso não seja feito em lote, não precisa ser informado</param>
    ''' <remarks></remarks>
    Public Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_UNIDADE
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia

            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Verifica se todos os dados foram 
    ''' preenchidos para efetivar o cadastro
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VerificaCampos() As Boolean

        ' Only the sigla is required. The description may be empty and the type defaults to 0.
        If Trim(txtUnidadeSigla.Text) = "" Then
            MsgBox("Insira uma unidade!", MsgBoxStyle.Exclamation, "Gw")
            txtUnidadeSigla.Focus()
            Return False
        End If


        Return True
    End Function

    Private Sub frm_cadastro_unidades_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs on every Shown, so each reopening re-selects the store, logs a new access and
        ' resets the form with Novo.
        If Me.Visible Then NovoFormLoad()
    End Sub

    Private Sub frm_cadastro_unidades_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 and F6 check Enabled, so a permission that disables a button also blocks its
        ' shortcut. F3 and Esc are unconditional. KeyPreview lets the form see these keys before
        ' the focused control.
        If e.KeyCode = Keys.F6 And btnExcluir.Enabled Then ExcluirUnidade()
        If e.KeyCode = Keys.F5 And btnGravar.Enabled Then Gravar()
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.Down Then grdViewUnidades.Focus()
    End Sub

    Private Sub frm_cadastro_unidades_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled, so the form is only ever hidden and the same instance is
        ' reused. Fechar decides whether to hide, after asking when the form is visible.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    Private Sub grdViewUnidades_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewUnidades.RowClick
        CapturaDadosGrid()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirUnidade()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub grdViewUnidades_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewUnidades.KeyDown
        ' Delete in the grid is gated by the same Enabled flag as the ribbon button.
        If e.KeyCode = Keys.Delete And btnExcluir.Enabled Then ExcluirUnidade()
    End Sub

    Private Sub grdViewUnidades_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewUnidades.KeyUp
        ' Handled on KeyUp so the grid has already moved the focused row before its data is
        ' copied.
        If e.KeyCode = Keys.Up Then CapturaDadosGrid()
        If e.KeyCode = Keys.Down Then CapturaDadosGrid()
        If e.KeyCode = Keys.Tab Then CapturaDadosGrid()
    End Sub

    Private Sub rdoTipoUnidade_KeyDown(sender As Object, e As KeyEventArgs) Handles rdoTipoUnidade.KeyDown
        ' Enter on the last field saves directly. The text boxes use EnterMoveNextControl to reach
        ' this field.
        If e.KeyCode = Keys.Enter And btnGravar.Enabled Then Gravar()
    End Sub
End Class
