' Lets an operator collect table/card numbers into a list, lock each one and merge them all under
' one new group number. Numbers typed in gwtxtMesaSalao go through AdicionarCartaoNaLista, which
' validates them, appends them to dtDadosLista and locks them. RemoverCartaoNaLista unlocks and
' drops one entry or all of them, and AgruparCartaoMesa assigns the shared group number. The
' vendasFuncoes checks and locks take no number, so the entry they act on is first written into
' the shared LancamentoDados, usually through PreencheDadosLancamento. A user close only hides the
' form, and Fechar and NovoAgrupar release the listed entries so the form can be reused.
Imports DevExpress.XtraEditors
Imports GwContoles.GwBotoesRodape
Imports CytaRio

Public Class frm_agrupar_mesa_cartao

    '_________________________________________
    '|                                        |
    '|          VARIÁVEIS DE CLASSE           |
    '|________________________________________|

    Dim listaDeCartoes As New List(Of Integer)
    ''' <summary>
    ''' Holds the listed entries in one Integer column named "mesa", which is the field the grid
    ''' column binds to; it is bound directly as the grid's data source.
    ''' </summary>
    Dim dtDadosLista As New DataTable
    Dim agrupou As Boolean = False

    '_________________________________________
    '|                                        |
    '|             CRIAÇÃO DO FORM            |
    '|________________________________________|

    Sub New()
        InitializeComponent()
        ' The grid column is built once here, while the table's column is rebuilt on each load in
        ' NovoFormaLoad.
        CriaGridAgrupamento()
        configuracao.MelhoraPerfomance(Me)
    End Sub

    '_________________________________________
    '|                                        |
    '|             MÉTODOS PÚBLICOS           |
    '|________________________________________|

    Overloads Sub NovoFormaLoad()
        Try
            NovoAgrupar()
            ' The column is dropped and re-added on every showing, after NovoAgrupar has already
            ' released and cleared the previous entries.
            dtDadosLista.Columns.Clear()
            dtDadosLista.Columns.Add("mesa", GetType(Integer))
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Agrupar"
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
            ' Loads the on-screen keypad for the grouping sector into pnlCtrlTeclado.
            funcoesLocais.Teclado.CarregaTecladoPanel(pnlCtrlTeclado, SetorTecladoDigitado.AGRUPAMENTO_CARTAO, True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Overloads Sub Fechar()
        Try
            ' Runs only while visible, so closing an already hidden form does not release the
            ' entries a second time.
            If Me.Visible = True Then
                RemoverCartaoNaLista(True)
                Me.Hide()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CriaGridAgrupamento()
        Try
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewAgrupar, .grdControl = grdControlAgrupar, .limparGrid = True,
                                                    .captionDaColuna = "Mesa\Cartão", .nomeCampoTabela = "mesa", .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                    .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirRemoverColua = False,
                                                    .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                                    .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.False,
                                                    .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alturaLinhas = 30, .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center},
                                                    .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.tamanhoFonte = 12},
                                                    .permitirOrdenacaoDaColuna = False})
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub NovoAgrupar()
        Try
            gwtxtMesaSalao.txt.Text = ""
            ' Passing True releases every listed entry and empties the table before the grid is
            ' rebound.
            RemoverCartaoNaLista(True)
            CarregaGrid()
            gwtxtMesaSalao.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AdicionarCartaoNaLista()
        Try
            Dim mesaCartao As Integer = 0
            Dim ret As String = ""

            'VERIFICA NUMERO DE MESA\CARTAO
            If IsNumeric(gwtxtMesaSalao.txt.Text) Then
                mesaCartao = CInt(gwtxtMesaSalao.txt.Text)
            Else
                MsgBox("Mesa\Cartão inválido!", MsgBoxStyle.Critical, "Cydarel")
                gwtxtMesaSalao.Focus()
                Return
            End If

            ' A value of zero or below passes IsNumeric but is still rejected, so only positive
            ' numbers reach the list.
            If mesaCartao <= 0 Then
                MsgBox("Mesa\Cartão inválido!", MsgBoxStyle.Critical, "Cydarel")
                gwtxtMesaSalao.Focus()
                Return
            End If

            'VERIFICAR SE JA ESTA NA LISTA
            For k As Integer = 0 To dtDadosLista.Rows.Count - 1
                ' Rejects a number already in the table, so an entry is never locked or listed
                ' twice.
                If mesaCartao = CInt(dtDadosLista.Rows(k).Item("mesa").ToString) Then
                    MsgBox("Mesa\Cartão já está na lista!", MsgBoxStyle.Critical, "Cydarel")
                    gwtxtMesaSalao.Focus()
                    Return
                End If
            Next

            ' Loads this number into LancamentoDados; the listing, closed-check and validation
            ' calls below take no number and work on this shared state.
            PreencheDadosLancamento(mesaCartao)
            ret = vendasFuncoes.MesaMontaSqlMesaCartao(TorvaBex.opcaoMontagemSqlEnum.MesaListarCartao, False, True, True, "", 0)
            Dim vetorRet = Split(ret, ",")

            ' The returned text is split on commas, and more than one element means the entry
            ' already belongs to a group. For "12" the result has one element and the entry
            ' continues; for "12,15" it has two and the entry is refused.
            If vetorRet.Length > 1 Then
                MsgBox("Mesa\Cartão já agrupado! Desfaça o grupo antes de agrupá-lo novamente." & vbNewLine & "Use a função de Desagrupar para isso.", MsgBoxStyle.Critical, "Cydarel")
                gwtxtMesaSalao.Focus()
                Return
            End If

            If vendasFuncoes.MesaVerificaMesaCartaoFechada = True Then
                MsgBox("Mesa\Cartao Fechado!", MsgBoxStyle.Critical, "Cydarel")
                gwtxtMesaSalao.Focus()
                Return
            End If

            Try
                ' Validation reports its failure by throwing, so the exception message is shown to
                ' the operator and nothing is added.
                vendasFuncoes.MesaValidaMesaCartao()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                gwtxtMesaSalao.Focus()
                Return
            End Try

            ' The row value comes from the returned text and not from the typed number; each
            ' element is added, loaded into LancamentoDados and then locked (first argument True).
            For i As Integer = 0 To vetorRet.Length - 1
                dtDadosLista.Rows.Add(vetorRet(i))
                PreencheDadosLancamento(CInt(vetorRet(i)))
                vendasFuncoes.MesaBloqueiaMesaCartao(True, False, False)
            Next

            gwtxtMesaSalao.txt.Text = ""
            gwtxtMesaSalao.Focus()
            CarregaGrid()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CarregaGrid()
        Try
            ' Clearing the source first forces the grid to rebind, so rows added or deleted in
            ' dtDadosLista show up.
            grdControlAgrupar.DataSource = Nothing
            grdControlAgrupar.DataSource = dtDadosLista
            grdViewAgrupar.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Overloads Sub RemoverCartaoNaLista(Optional removerTodos As Boolean = False)
        Try
            ' Both modes return early when the grid has no focused row, leaving the table and
            ' locks untouched.
            Dim rowDoGrid As DataRow = grdViewAgrupar.GetFocusedDataRow

            If IsNothing(rowDoGrid) Then
                Exit Sub
            End If

            PreencheDadosLancamento(CInt(rowDoGrid.Item("mesa").ToString))

            For k As Integer = 0 To dtDadosLista.Rows.Count - 1
                If removerTodos = True Then
                    ' In remove-all mode each row's number is written into MesaCartao before the
                    ' unlock call (first argument False), because the call itself takes no number.
                    vendasFuncoes.LancamentoDados.MesaCartao = CInt(dtDadosLista.Rows(k).Item("mesa").ToString)
                    vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
                Else
                    If CInt(dtDadosLista.Rows(k).Item("mesa")) = CInt(rowDoGrid.Item("Mesa").ToString) Then
                        vendasFuncoes.LancamentoDados.MesaCartao = CInt(rowDoGrid.Item("mesa").ToString)
                        vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
                        ' Deleting a row that was added but never accepted takes it out of the
                        ' collection; Exit For stops the loop before the shifted indexes are read
                        ' again.
                        dtDadosLista.Rows(k).Delete()
                        Exit For
                    End If
                End If
            Next

            If removerTodos = True Then
                ' Rows are cleared only after the loop, so every row has been unlocked before the
                ' table empties.
                dtDadosLista.Rows.Clear()
            End If

            CarregaGrid()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AgruparCartaoMesa()
        Try
            Dim mesaCartaoAgrupamento As Integer = 0
            Dim executou As Boolean = False

            ' With an empty list the message depends on the text box: a typed but unadded number
            ' gets the "add to list" message, and anything else gets the "invalid" one.
            If dtDadosLista.Rows.Count <= 0 Then
                If Not IsNumeric(gwtxtMesaSalao.txt.Text) Then
                    MsgBox("Informe uma Mesa/Cartão válido para ser agrupado!", MsgBoxStyle.Critical, "Cydarel")
                    gwtxtMesaSalao.Focus()
                    Return
                Else
                    MsgBox("Erro!" & vbNewLine & "Adicione a Mesa/Cartão a lista!", MsgBoxStyle.Critical, "Cydarel")
                    gwtxtMesaSalao.Focus()
                    Return
                End If
            End If

            If MsgBox("Deseja agruprar Mesas\Cartões?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If


            ' A single listed entry passes the empty check above but is refused here, after the
            ' operator has confirmed.
            If dtDadosLista.Rows.Count <= 1 Then
                MsgBox("Agrupe 2 ou mais cartões!", MsgBoxStyle.Critical, "Cydarel")
                gwtxtMesaSalao.Focus()
                Return
            End If

            ' One group number is generated and given to every listed entry.
            mesaCartaoAgrupamento = vendasFuncoes.MesaAgrupaGeraNumeroAgrupamento()
            For k As Integer = 0 To dtDadosLista.Rows.Count - 1
                ' Every entry is still sent even after a failure, because the call comes before
                ' AndAlso; executou then stays False. For results True, False, True the values go
                ' True, False, then True AndAlso False = False.
                executou = vendasFuncoes.MesaAgrupaCartaoMesa(CInt(dtDadosLista.Rows(k).Item("mesa").ToString), mesaCartaoAgrupamento) AndAlso (k = 0 OrElse executou)
            Next

            ' Success here requires every MesaAgrupaCartaoMesa call to have succeeded.
            If executou = True Then
                ' NovoAgrupar releases and clears the list first, so the Fechar call that follows
                ' finds nothing left to unlock.
                NovoAgrupar()
                MsgBox("Agrupamento realizado com sucesso!", MsgBoxStyle.Information, "Cydarel")
                Fechar()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub PreencheDadosLancamento(mesaCartao As Integer)
        Try
            vendasFuncoes.LancamentoDados.MesaCartao = mesaCartao
            ' The terminal number is the cash-register number from the first licensed client's
            ' fiscal data, converted with CInt.
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            vendasFuncoes.LancamentoDados.MesaCartao = mesaCartao
            ' The order number is looked up for this specific table/card each time the data is
            ' refreshed.
            vendasFuncoes.LancamentoDados.NumeroPedido = vendasFuncoes.MesaObterNumeroPedidoPelaMesa(mesaCartao)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    '_________________________________________
    '|                                        |
    '|             EVENTOS DE FORM            |
    '|________________________________________|

    Private Sub frm_agrupar_mesa_cartao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Each time the form is shown, the list is reset and the keypad and layout are rebuilt.
        If Me.Visible = True Then
            NovoFormaLoad()
        End If
    End Sub

    Private Sub frm_agrupar_mesa_cartao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled; the form is only hidden and reused, and Fechar
        ' unlocks every listed entry first.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    Private Sub frm_agrupar_mesa_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keyboard shortcuts: F3 starts over, Escape hides the form, numeric-keypad plus adds the
        ' typed number, F8 removes the focused row and F5 groups.
        If e.KeyCode = Keys.F3 Then
            NovoAgrupar()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.Add Then
            AdicionarCartaoNaLista()
        End If

        If e.KeyCode = Keys.F8 Then
            RemoverCartaoNaLista()
        End If

        If e.KeyCode = Keys.F5 Then
            AgruparCartaoMesa()
        End If
    End Sub

    '_________________________________________
    '|                                        |
    '|             EVENTOS DE BOTÕES          |
    '|________________________________________|

    Private Sub btnAdicionarMesa_Click(sender As Object, e As EventArgs)
        AdicionarCartaoNaLista()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoAgrupar()
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        AgruparCartaoMesa()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        RemoverCartaoNaLista()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub GwTextComLinha1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwtxtMesaSalao.KeyPress
        ' Limits typing to digits and backspace; an empty box still reaches the IsNumeric check
        ' when adding.
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub
    Private Sub GwTextComLinha1_KeyDown(sender As Object, e As KeyEventArgs) Handles gwtxtMesaSalao.KeyDown
        ' Enter in the number box adds the entry the same way the plus key does.
        If e.KeyCode = Keys.Enter Then
            AdicionarCartaoNaLista()
        End If
    End Sub


End Class
