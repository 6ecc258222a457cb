' Lets an operator ungroup a group of tables/cards. A number typed in the text box is looked up
' through vendasFuncoes, and if it is part of a group, each member returned is loaded into
' dtListaCartoes, shown in the one-column grid and locked. Confirming passes the first listed
' number to MesaDesagrupaMesaCartao, then the list is unlocked and cleared. Each vendasFuncoes
' call about a card is preceded by filling the shared LancamentoDados with that card. Closing only
' hides the form after releasing the list, and each Shown event rebuilds its state through
' NovoFormLoad.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports CytaRio
Public Class frm_desagrupar_mesa_cartao
    ''' <summary>
    ''' Numbers of the group currently loaded, in a single Integer column "mesa". Rows enter only as
    ''' a whole group of at least two, stay locked while listed, and are unlocked by
    ''' RemoverCartoesDaLista.
    ''' </summary>
    Private dtListaCartoes As New DataTable
    ''' <summary>
    ''' The grid columns are built once here; the per-show state is reset in NovoFormLoad, which
    ''' runs on every Shown.
    ''' </summary>
    Public Sub New()
        ' Esta chamada é necessária para o designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaGrid()
        configuracao.MelhoraPerfomance(Me)
    End Sub
    ''' <summary>
    ''' Clearing the columns before adding "mesa" keeps a reshown form at one column. NovoDesagrupar
    ''' then starts it with an empty input and an empty list.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            funcoesLocais.Teclado.CarregaTecladoPanel(pnlCtrlTeclado, SetorTecladoDigitado.DESAGRUPAMENTO_CARTAO, True)
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Desgrupar"
            dtListaCartoes.Columns.Clear()
            dtListaCartoes.Columns.Add("mesa", GetType(Integer))
            NovoDesagrupar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded list. With an empty list, the message depends on the typed text: non-numeric
    ''' text asks for a valid number, and numeric text means it was typed but never added.
    ''' </summary>
    Public Sub DesagruparCartoes()
        Try
            If dtListaCartoes.Rows.Count <= 0 Then
                If Not IsNumeric(gwTxtMesaCartao.txt.Text) Then
                    MsgBox("Informe uma Mesa/Catão válido para ser desbloqueado!", MsgBoxStyle.Critical, "Cydarel")
                    gwTxtMesaCartao.txt.Focus()
                Else
                    MsgBox("Erro!" & vbNewLine & "Adicione a Mesa/Cartão a lista!", MsgBoxStyle.Critical, "Cydarel")
                    gwTxtMesaCartao.Focus()
                End If
            Else
                ' DefaultButton2 makes No the default answer, so a stray Enter cancels.
                If MsgBox("Atenção!" & vbNewLine & "Este procedimento irá desagrupar todos os cartões." & vbNewLine & "Deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' A list of exactly one row would do nothing here. AdicionaCartoesNaLista only
                ' adds groups with at least two members.
                If dtListaCartoes.Rows.Count > 1 Then
                    ' Only the first listed number is passed. On success, NovoDesagrupar unlocks
                    ' the listed rows and empties the list before the success message. On failure
                    ' the list stays loaded and locked.
                    If vendasFuncoes.MesaDesagrupaMesaCartao(CInt(dtListaCartoes.Rows(0)("mesa").ToString)) Then
                        NovoDesagrupar()
                        MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    Else
                        MsgBox("Erro!" & vbNewLine & "Não foi possível desagrupar mesas/cartões!", MsgBoxStyle.Critical, "Cydarel")
                        gwTxtMesaCartao.Focus()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one read-only numeric column bound to the "mesa" field, with sorting, searching,
    ''' summing and removal turned off, a 12-point header and centred 30-pixel rows.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewDesagrupar, .grdControl = grdControlDesagrupar,
                        .limparGrid = True,
                        .nomeCampoTabela = "mesa",
                        .captionDaColuna = "Mesa\Cartão",
                        .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                        .habilitarEdicaoDados = False, .habilitarProcuraColuna = False,
                        .habilitaSomaDaColuna = False, .permitirRemoverColua = False,
                        .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                        .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.False,
                        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {
                            .tamanhoFonte = 12},
                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                            .alturaLinhas = 30,
                            .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center},
                .permitirOrdenacaoDaColuna = False})
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The Visible check makes a second call, such as Escape followed by the close button, do
    ''' nothing.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible Then
                NovoDesagrupar()
                Me.Hide()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the typed number, then loads its whole group into the list and locks it.
    ''' </summary>
    Public Sub AdicionaCartoesNaLista()
        Try
            Dim vet() As String
            Dim sqlFiltroCartao As String = ""
            Dim intCartaoAgrupado As Integer = 0

            If gwTxtMesaCartao.txt.Text = "" Then
                gwTxtMesaCartao.Focus()
                Exit Sub
            End If

            If IsNumeric(gwTxtMesaCartao.txt.Text) Then
                intCartaoAgrupado = CInt(gwTxtMesaCartao.txt.Text)
            Else
                MsgBox("Erro!" & vbNewLine & "Mesa/Cartão inválido!", MsgBoxStyle.Critical, "Cydarel")
                gwTxtMesaCartao.Focus()
                Exit Sub
            End If

            ' IsNumeric accepts "0", so zero is rejected separately by its text.
            If gwTxtMesaCartao.txt.Text = "0" Then
                MsgBox("Erro!" & vbNewLine & "O número da mesa ou cartão não pode ser 0!", MsgBoxStyle.Critical, "Cydarel")
                gwTxtMesaCartao.txt.Focus()
                Exit Sub
            End If

            ' Filled first because the next two vendasFuncoes calls are given no card number;
            ' LancamentoDados carries it.
            PreencheDadosLancamento(intCartaoAgrupado)

            sqlFiltroCartao = vendasFuncoes.MesaMontaSqlMesaCartao(TorvaBex.opcaoMontagemSqlEnum.OMS_LISTAR_CARTOES_AGRUPADOS, False, True, True, "", 0L)
            ' Example: a result "12,15,20" splits into three items, so typing 12 lists 12, 15 and
            ' 20. A result of "12" or "" splits into one item and is treated as not grouped.
            vet = Split(sqlFiltroCartao, ",")
            ' With a list already loaded, typing 15 from the example changes nothing, while typing
            ' 30 shows the other-group error.
            If vet.Length > 1 Then
                If dtListaCartoes.Rows.Count > 0 Then
                    ' The listed group is already complete; a card of another group is not added.
                    If dtListaCartoes.Select("mesa = " & intCartaoAgrupado).Length = 0 Then
                        MsgBox("Erro!" & vbNewLine & "Mesa/Cartão pertence a outro grupo!", MsgBoxStyle.Critical, "Cydarel")
                    End If
                Else
                    For int1 As Integer = 0 To vet.Length - 1
                        dtListaCartoes.Rows.Add(vet(int1))
                    Next
                    ' Locks the group just listed. RemoverCartoesDaLista releases it with False as
                    ' the first argument.
                    vendasFuncoes.MesaBloqueiaMesaCartao(True, True, False)
                End If
            Else
                MsgBox("Cartão não agrupado!", MsgBoxStyle.Information, "Cydarel")
                ' This also unlocks and discards any group already in the list.
                RemoverCartoesDaLista()
            End If

            ' The input is cleared after every path that reaches here, including the other-group
            ' error.
            gwTxtMesaCartao.txt.Text = ""
            gwTxtMesaCartao.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DataSource to Nothing first forces the grid to rebind to the same DataTable before
    ''' the columns are resized.
    ''' </summary>
    Public Sub CarregaGrid()
        Try
            grdControlDesagrupar.DataSource = Nothing
            grdControlDesagrupar.DataSource = dtListaCartoes
            grdViewDesagrupar.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each listed number is written into LancamentoDados before its unlock call. Only then are the
    ''' rows cleared and the grid rebound.
    ''' </summary>
    Public Sub RemoverCartoesDaLista()
        Try
            If dtListaCartoes.Rows.Count > 0 Then
                For int1 As Integer = 0 To dtListaCartoes.Rows.Count - 1
                    PreencheDadosLancamento(CInt(dtListaCartoes.Rows(int1)("mesa").ToString))
                    vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
                Next
            End If
            dtListaCartoes.Rows.Clear()
            gwTxtMesaCartao.Focus()
            CarregaGrid()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets both the input and the list. It is used by F3, the Novo button, closing, loading and
    ''' a successful ungroup.
    ''' </summary>
    Public Sub NovoDesagrupar()
        Try
            gwTxtMesaCartao.txt.Text = ""
            RemoverCartoesDaLista()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the card, terminal, operator and order number into the shared LancamentoDados. Errors
    ''' are logged, not raised, so the caller goes on with whatever was set.
    ''' </summary>
    Public Sub PreencheDadosLancamento(mesaCartao As Integer)
        Try
            vendasFuncoes.LancamentoDados.MesaCartao = mesaCartao
            ' The terminal number is taken from the first licensed client's NumeroCaixa, converted
            ' with CInt.
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            vendasFuncoes.LancamentoDados.MesaCartao = mesaCartao
            ' The order number is looked up from the card number itself.
            vendasFuncoes.LancamentoDados.NumeroPedido = vendasFuncoes.MesaObterNumeroPedidoPelaMesa(mesaCartao)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#Region "Eventos"

    Private Sub frm_desagrupar_mesa_cartao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_desagrupar_mesa_cartao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user does not dispose the form. Fechar hides it after releasing the
        ' locks, and the next Shown reloads it.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    ''' <summary>
    ''' Shortcuts: F3 starts over, Escape closes, F5 confirms, and the keypad plus key adds the
    ''' typed number.
    ''' </summary>
    Private Sub frm_desagrupar_mesa_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then NovoDesagrupar()
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F5 Then DesagruparCartoes()
        If e.KeyCode = Keys.Add Then AdicionaCartoesNaLista()
    End Sub

    Private Sub gwTxtMesaCartao_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtMesaCartao.KeyDown
        If e.KeyCode = Keys.Enter Then AdicionaCartoesNaLista()
    End Sub

    Private Sub gwTxtMesaCartao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtMesaCartao.KeyPress
        ' Filters each keystroke in the number box through the helper, with both options turned
        ' off.
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoDesagrupar()
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        DesagruparCartoes()
    End Sub

#End Region

End Class
