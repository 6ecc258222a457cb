' Shows one store's clients in a DevExpress grid fed by the virtual server mode source
' vsmClientes, with a second grid listing the log history of the focused client. When the form is
' shown, NovoFormLoad selects the store in the license data, loads every client into dtDados,
' binds the grid and fills the history and the enable/disable button. The server mode callbacks
' take dtDados.DefaultView as the inner list, and PreencheProximasLinhas hands back the rows in
' blocks of up to 100. Buttons, double click and function keys open the edit dialog, toggle a
' client's active state or delete it; each success reloads the client data. Option Compare Text
' makes every string comparison here case-insensitive, so "SIM" also matches "sim".
Option Compare Text

Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports GwEnum
Imports System.Threading.Tasks

Public Class frm_clientes_cadastro

#Region "Variaveis, propriedades e métodos gerais"

    ''' <summary>
    ''' Every method in the form catches its own exceptions and passes them to
    ''' utilitarios.GravaErroGeral, so a failure ends that method but is never raised to the caller.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    Dim cadastro As New Operacoes
    ''' <summary>
    ''' License data is loaded in NovoFormLoad, and every later call reads the store id from
    ''' licenca.Cliente(0), so the other methods need NovoFormLoad to have run first.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' The caller sets the store and the logged operator's code and name before showing the form;
    ''' the operator fields are copied into the edit, permission and delete calls.
    ''' </summary>
    Public IdLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public nomeOperadorLogado As String = ""
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    ''' <summary>
    ''' Written by AcoesBotoesFormulario and read by VerificaPermissoes, so the permission check
    ''' only takes effect after an action has been recorded.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum
    ''' <summary>
    ''' Starts at 100 and is replaced by the full client count on each PreencheProximasLinhas;
    ''' MoreRows compares the rows loaded so far against it to decide whether more remain.
    ''' </summary>
    Dim totalDeLinhasNaView As Integer = 100
    ''' <summary>
    ''' Client table from the last CarregaGridClientes; each load replaces it rather than merging,
    ''' and AcquireInnerList gives its DefaultView to the grid.
    ''' </summary>
    Dim dtDados As New DataTable

    Sub New()

        InitializeComponent()
        ' Columns are built once in the constructor, before any data is bound, so binding in
        ' NovoFormLoad finds the layout already in place.
        CriaColunasGrids()

    End Sub

    Sub NovoFormLoad()
        Try

            ' The license must be read before a store can be selected; if AlteraDadosEmpresa fails
            ' for IdLojaCadastro, the form stays empty after the error message.
            licenca.ObterDadosLicenca()
            If licenca.AlteraDadosEmpresa(IdLojaCadastro) = False Then
                MsgBox("Erro! Não foi possível obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            CarregaGridClientes(True)
            ' History and the button caption both depend on the focused row, so they run only
            ' after the client grid has been rebound.
            CarregaGridHistorico()
            AlterarBotaoDeDesabilitar()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub Fechar()

        Try

            ' An already hidden form is not asked again; on Yes the form is hidden, not closed,
            ' and No is the default button.
            If Me.Visible Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Me.Hide()
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

#End Region

#Region "Métodos formulário"

    Public Sub CriaColunasGrids()

        Try
            ' Eight columns whose field names match the client table; only the "id" column passes
            ' True as the third argument.
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, True, "id", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "nome", "Nome/Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "sobrenome", "Sobrenome/Razão Social", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "tipo_cliente", "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "titulo", "Título", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "cpf", "Cpf/Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "data_aniversario", "Data Aniversário", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "cliente_desativado", "Desativado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            grdViewCliente.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    Public Sub CarregaGridClientes(Optional recarregaDataSource As Boolean = True)

        Try

            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.TODOS)
            dtDados = cadastro.Cliente.DtDadosCliente

            If recarregaDataSource Then
                ' Clearing the data source first makes the next assignment a real change, so the
                ' grid binds to vsmClientes again.
                grdControlCliente.DataSource = Nothing
                grdControlCliente.DataSource = vsmClientes
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' With NovoRegistro True the client code stays 0 and a new record is opened. With False the
    ''' focused row's id is used; if no row is focused the code also stays 0.
    ''' </summary>
    Public Sub AbreTelaNovoCadastro(Optional NovoRegistro As Boolean = True)

        Try

            Dim drv As DataRowView
            Dim codigoCliente As Integer = 0

            If Not NovoRegistro Then

                If grdViewCliente.RowCount > 0 Then
                    drv = grdViewCliente.GetFocusedRow
                    If Not IsNothing(drv) Then
                        ' A disabled client cannot be edited, so the method returns before the
                        ' operator check and the dialog.
                        If drv("cliente_desativado") = "SIM" Then
                            MsgBox("Não é possível alterar dados de um cliente desativado!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                            Exit Sub
                        End If
                        codigoCliente = drv("id")
                    End If
                End If
            End If

            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
            ' The dialog opens only when the logged operator is found by code and
            ' VerificaPerfil(False) passes; the grid is reloaded after the dialog so edits show. A
            ' failed profile check exits silently, while a failed lookup shows the permission
            ' message.
            If cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) Then
                If cadastro.Operadores.VerificaPerfil(False) Then
                    cadastro.Operadores.AbreTelaNovoCadastroCliente(codigoCliente, False)
                    CarregaGridClientes()
                End If
            Else
                MsgBox("Operador sem permissão para acessar o formulário!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Records the action and only enables buttons; it never disables them, and values other than
    ''' INSERIR and ALTERAR only record the action.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(opcao As OperacoesFormularioEnum)

        Try

            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Enabled = True
                Case OperacoesFormularioEnum.ALTERAR
                    btnDesabilitar.Enabled = True
                    btnGravar.Enabled = True
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    Public Sub VerificaPermissoes()

        Try
            ' Disables saving and toggling only when the recorded action is ALTERAR and editing is
            ' not allowed; other profile flags do not change the buttons here.
            If PerfilEditar = False And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                btnGravar.Enabled = False
                btnDesabilitar.Enabled = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    Public Sub DesabilitarCliente()

        Try

            ' Checks the button state so that F7 is also blocked whenever the button is disabled.
            If Not btnDesabilitar.Enabled Then Exit Sub

            Dim acaoDesativaAtiva As String = "desativar"
            Dim drwClienteSelecionado As DataRow

            If grdViewCliente.RowCount <= 0 Then Exit Sub
            drwClienteSelecionado = grdViewCliente.GetFocusedDataRow
            If IsNothing(drwClienteSelecionado) Then Exit Sub

            ' The prompt names the action that will happen: a row marked "SIM" is offered
            ' "ativar", any other value "desativar".
            If drwClienteSelecionado("cliente_desativado") = "SIM" Then acaoDesativaAtiva = "ativar"
            If MsgBox("Deseja " & acaoDesativaAtiva & " este o cliente: " & vbNewLine & drwClienteSelecionado("nome").ToString & " " & drwClienteSelecionado("sobrenome") & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub


            cadastro.Cliente.CodigoCliente = drwClienteSelecionado("id")
            ' The grid reloads only if the toggle succeeds, but the button caption is refreshed
            ' either way so it matches the focused row.
            If cadastro.Cliente.DesativaAtivaCliente Then
                CarregaGridClientes()
            End If
            AlterarBotaoDeDesabilitar()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' Runs for every cell the grid draws. Cells of rows whose cliente_desativado is "SIM" get a
    ''' gray background and white text, and the rest are drawn normally.
    ''' </summary>
    Public Sub PintarCelulas(e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)

        Try

            Dim drwCliente As DataRow
            Dim handleLinha As Integer = 0

            If grdViewCliente.RowCount <= 0 Then Exit Sub
            For i As Integer = 0 To grdViewCliente.RowCount - 1
                handleLinha = e.RowHandle
                drwCliente = grdViewCliente.GetDataRow(handleLinha)
                If IsNothing(drwCliente) Then Exit Sub
                If drwCliente("cliente_desativado") = "SIM" Then
                    e.Appearance.BackColor = Color.Gray
                    e.Appearance.ForeColor = Color.White
                Else
                    e.DefaultDraw()
                End If
            Next


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' The caption and icon show what F7 would do to the focused client: "Habilitar" for a disabled
    ''' one, "Desabilitar" otherwise.
    ''' </summary>
    Public Sub AlterarBotaoDeDesabilitar()

        Try
            If grdViewCliente.RowCount <= 0 Then Exit Sub
            Dim drwCliente = grdViewCliente.GetFocusedDataRow
            If IsNothing(drwCliente) Then Exit Sub

            If drwCliente("cliente_desativado") = "SIM" Then
                btnDesabilitar.Caption = "Habilitar" & vbNewLine & "(F7)"
                btnDesabilitar.ImageOptions.LargeImage = My.Resources.habilitarUsuario
            Else
                btnDesabilitar.Caption = "Desabilitar" & vbNewLine & "(F7)"
                btnDesabilitar.ImageOptions.LargeImage = My.Resources.desabilitarUsuario
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    Public Sub ExcluirCliente()

        Try
            ' Checks the button state so that F6 cannot delete while the button is disabled.
            If Not btnExcluir.Enabled Then Exit Sub
            Dim drwCliente As DataRowView

            drwCliente = grdViewCliente.GetFocusedRow
            If IsNothing(drwCliente) Then Exit Sub

            If MsgBox("Deseja excluir este cliente?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Gw") = MsgBoxResult.No Then Exit Sub
            ' The store, operator name and operator code are set on the client object before
            ' ExcluirCliente, next to the client id.
            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Cliente.NomeOperador = nomeOperadorLogado
            cadastro.Cliente.CodigoOperador = CodigoOperadorLogado
            cadastro.Cliente.CodigoCliente = drwCliente("id")
            If cadastro.Cliente.ExcluirCliente Then
                MsgBox("O cadastro de cliente foi excluído com sucesso!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Gw")
                CarregaGridClientes()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the log of the focused client for the client registry sector; with no focused row the
    ''' previous history stays on screen.
    ''' </summary>
    Public Sub CarregaGridHistorico()

        Try

            Dim drwCliente As DataRowView

            drwCliente = grdViewCliente.GetFocusedRow
            If IsNothing(drwCliente) Then Exit Sub
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoReferencia = drwCliente("id")
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_CLIENTES
            grdControlHistorico.DataSource = Nothing
            grdControlHistorico.DataSource = cadastro.Log.GerarLog(False, False)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' AddMoreRowsFunc for the server mode source. It copies every row of the table behind en into
    ''' the table behind lista through ItemArray, so both must be DataViews whose columns match in
    ''' order. It returns the same lista.
    ''' </summary>
    Public Function AdicionarLinhas(lista As IList, en As IEnumerable) As IList

        Try

            Dim dv = TryCast(en, DataView)
            For Each dr As DataRow In dv.Table.Rows
                TryCast(lista, DataView).Table.Rows.Add(dr.ItemArray)
            Next
            Return lista
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Function
    ''' <summary>
    ''' ClearAndAddRowsFunc: like AdicionarLinhas, but it empties the target table first, so the
    ''' result holds only the new block.
    ''' </summary>
    Public Function LimparLinhasEAdicionarLinhas(lista As IList, en As IEnumerable) As IList

        Try

            Dim dv = TryCast(en, DataView)
            TryCast(lista, DataView).Table.Rows.Clear()
            For Each dr As DataRow In dv.Table.Rows
                TryCast(lista, DataView).Table.Rows.Add(dr.ItemArray)
            Next
            Return lista

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Function

    ''' <summary>
    ''' Release action; since the inner list is dtDados.DefaultView, clearing its table empties
    ''' dtDados until the next load.
    ''' </summary>
    Public Function LancarLinhas(lista As IList) As IList

        Try
            TryCast(lista, DataView).Table.Rows.Clear()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Function

    ''' <summary>
    ''' Reloads the full client list on every call, then returns the slice after the rows already
    ''' shown. Example: with 250 clients and CurrentRowCount 200, i runs from 200 to Math.Min(300,
    ''' 250) - 1 = 249, so 50 rows are returned and totalDeLinhasNaView becomes 250.
    ''' </summary>
    Public Function PreencheProximasLinhas(e As VirtualServerModeRowsEventArgs) As DataTable

        Try

            Dim idUltimaLinha As Integer = 0
            Dim dtResultadoPaginacao As New DataTable()

            CarregaGridClientes(False)
            totalDeLinhasNaView = dtDados.Rows.Count
            For i As Integer = 0 To dtDados.Columns.Count - 1
                ' Columns are added by name only (Caption defaults to the column name), so they
                ' take the default String type and keep the source order that ItemArray relies on.
                dtResultadoPaginacao.Columns.Add(dtDados.Columns(i).Caption)
            Next

            If e.CurrentRowCount > 0 Then idUltimaLinha = e.CurrentRowCount - 1
            dtResultadoPaginacao.Rows.Clear()
            For i As Integer = e.CurrentRowCount To Math.Min(e.CurrentRowCount + 100, dtDados.Rows.Count) - 1
                dtResultadoPaginacao.Rows.Add(dtDados.Rows(i).ItemArray)
            Next

            Return dtResultadoPaginacao

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Function

#End Region

#Region "Métodos e propriedades dos botões"

    ''' <summary>
    ''' Closes for other reasons, such as application shutdown, are allowed to proceed.
    ''' </summary>
    Private Sub frm_clientes_cadastro_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' A close by the user is cancelled; Fechar only hides the form, so the instance and its
        ' data survive.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()

    End Sub

    Private Sub frm_clientes_cadastro_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Data is loaded when the form is first displayed, not in the constructor, so the caller
        ' has time to set the store and operator fields.
        NovoFormLoad()
    End Sub

    Private Sub btnSair_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSair.ItemClick
        Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        AbreTelaNovoCadastro()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        ' Save opens the focused client in the edit dialog instead of saving from this form.
        AbreTelaNovoCadastro(False)
    End Sub

    Private Sub btnDesabilitar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDesabilitar.ItemClick
        DesabilitarCliente()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirCliente()
    End Sub

    Private Sub grdViewCliente_DoubleClick(sender As Object, e As EventArgs) Handles grdViewCliente.DoubleClick
        AbreTelaNovoCadastro(False)
    End Sub

    Private Sub grdViewCliente_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewCliente.CustomDrawCell
        PintarCelulas(e)
    End Sub

    Private Sub grdViewCliente_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewCliente.RowClick
        ' RowClick keeps the toggle caption in step with the clicked row, and RowCellClick reloads
        ' that row's history.
        AlterarBotaoDeDesabilitar()
    End Sub

    Private Sub grdViewCliente_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles grdViewCliente.RowCellClick
        CarregaGridHistorico()
    End Sub

    Private Sub vsmClientes_AcquireInnerList(sender As Object, e As VirtualServerModeAcquireInnerListEventArgs) Handles vsmClientes.AcquireInnerList
        ' Hands the grid the live view of dtDados together with the add, replace and release
        ' callbacks above.
        e.InnerList = dtDados.DefaultView
        e.AddMoreRowsFunc = AddressOf AdicionarLinhas
        e.ClearAndAddRowsFunc = AddressOf LimparLinhasEAdicionarLinhas
        e.ReleaseAction = New Action(Of IList)(AddressOf LancarLinhas)
    End Sub


    Private Sub vsmClientes_MoreRows(sender As Object, e As VirtualServerModeRowsEventArgs) Handles vsmClientes.MoreRows
        ' PreencheProximasLinhas runs first among the arguments, so totalDeLinhasNaView is already
        ' updated when the more-rows flag is computed. With 250 clients and 200 loaded, 200 < 250
        ' gives True. Task.FromResult means the fetch runs synchronously on the calling thread.
        e.RowsTask = Task.FromResult(Of VirtualServerModeRowsTaskResult)(New VirtualServerModeRowsTaskResult(PreencheProximasLinhas(e).DefaultView, (e.CurrentRowCount < totalDeLinhasNaView), Nothing))
    End Sub

    Private Sub frm_clientes_cadastro_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F3 and F5 call AbreTelaNovoCadastro, which does not check button states; F6 and F7 go
        ' through methods that return when their buttons are disabled.
        If e.KeyCode = Keys.F3 Then AbreTelaNovoCadastro()
        If e.KeyCode = Keys.F5 Then AbreTelaNovoCadastro(False)
        If e.KeyCode = Keys.F6 Then ExcluirCliente()
        If e.KeyCode = Keys.F7 Then DesabilitarCliente()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

#End Region


End Class
