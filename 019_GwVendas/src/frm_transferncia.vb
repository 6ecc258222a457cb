''' <summary>
''' Moves items sold on one table or card number (the origin) to another (the destination), with a
''' DevExpress grid listing the origin's items. Pressing Enter in the origin box validates that
''' number and loads its items, and pressing Enter in the destination box validates the destination.
''' The plus and minus keys and buttons then shift amounts from each row's quantidade column into
''' motivo_exclusao, which marks what will move. ConfirmaTransferencia validates both numbers again,
''' calls MesaTrafereProduto for each marked row, optionally prints a receipt and resets the screen.
''' Every vendasFuncoes call acts on whatever number was last written to LancamentoDados.MesaCartao,
''' so each call is preceded by setting that shared value.
''' </summary>
Public Class frm_transferncia

    Public Sub New()
        InitializeComponent()
        Call configuracao.MelhoraPerfomance(Me)
    End Sub

    Public Sub NovoFormLoad()
        Try
            Call NovaTransferencia()
            ' Opens the on-screen keyboard in the origin sector; the GotFocus handlers below
            ' switch SetorTeclado as focus moves between the two boxes.
            Call funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.TRANSFERENCIA_ORIGEM, True)
            Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)

            ' Space(2) pads the title so it does not sit flush against the label's left edge.
            gwLblTitulo.lblTituloBrancoSuperior.Text = Space(2) & "Transferência"

            gwTxtOrigem.Select()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub NovaTransferencia()
        Try
            ' Runs before the boxes are cleared below, because LiberaOrigemDestino reads both box
            ' texts to know which numbers to pass to MesaBloqueiaMesaCartao.
            Call LiberaOrigemDestino()

            gwTxtOrigem.Enabled = True
            ' The destination item is switched off until an origin has loaded items;
            ' CarregaProdutosOrigem later enables gwTxtDestino itself.
            lciTxtDestino.Enabled = False
            ' Re-enables transfer-all, which AlteraQuantidade disables once a single row has been
            ' adjusted.
            btnTransferirTodos.Enabled = True

            gwTxtOrigem.txt.Text = ""
            gwTxtDestino.txt.Text = ""
            grdControlProdutos.DataSource = Nothing

            gwTxtOrigem.Focus()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hides rather than closes, so the form instance and its controls are kept.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The origem flag selects which box is validated: True for Enter in the origin box, False for
    ''' Enter in the destination box. An empty, non-numeric, zero or negative entry resets the whole
    ''' screen rather than showing a message.
    ''' </summary>
    Public Sub CarregaProdutosOrigem(ByVal origem As Boolean)
        Try
            If origem = True Then
                If Not IsNumeric(gwTxtOrigem.txt.Text) Then
                    Call NovaTransferencia()
                    Exit Sub
                ElseIf CInt(gwTxtOrigem.txt.Text) <= 0 Then
                    Call NovaTransferencia()
                    Exit Sub
                Else
                    vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtOrigem.txt.Text)
                End If
            Else
                If Not IsNumeric(gwTxtDestino.txt.Text) Then
                    Call NovaTransferencia()
                    Exit Sub
                ElseIf CInt(gwTxtDestino.txt.Text) <= 0 Then
                    Call NovaTransferencia()
                    Exit Sub
                Else
                    vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtDestino.txt.Text)
                End If
            End If

            ' The terminal number comes from the first licence client's till number and must be
            ' set before any vendasFuncoes table call.
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa)

            Try
                If vendasFuncoes.MesaVerificaMesaCartaoFechada() = True Then
                    ' Button2, which is No, is the default, so pressing Enter does not reopen a
                    ' closed table.
                    If MessageBox.Show("Mesa/Cartão Fechado você deseja reabri-lá?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        Exit Sub
                    End If

                    ' Reopening also requires the BalcaoTransferencia access profile; without it
                    ' the method stops and nothing is loaded.
                    If funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.BalcaoTransferencia) = False Then
                        Exit Sub
                    End If

                    vendasFuncoes.MesaReabreMesaFechada()
                End If

                ' Failures here arrive as exceptions whose message is shown to the user; focus
                ' returns to the origin box in every case, including a failed destination check.
                vendasFuncoes.MesaValidaMesaCartao()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                gwTxtOrigem.txt.Focus()
                Exit Sub
            End Try

            ' MesaCartao is reset to the origin number after validation, so the grid is always
            ' filled from the origin, even when this call came from the destination box.
            vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtOrigem.txt.Text)
            grdControlProdutos.DataSource = vendasFuncoes.CarregaProdutosVendidosPelaMesaUnicaPadraoTransferencia(True)

            ' An empty grid aborts only for the origin. On the destination pass it falls through,
            ' so the destination box stays enabled.
            If tvProdutos.RowCount <= 0 Then
                If origem = True Then
                    MsgBox("Origem sem movimento!", MsgBoxStyle.Critical, "Cydarel")
                    Call NovaTransferencia()
                    Exit Sub
                End If
            End If

            gwTxtOrigem.Enabled = False
            gwTxtDestino.Enabled = True
            gwTxtDestino.Focus()

            ' On the destination pass, focus moves to the grid when it has rows, so the plus and
            ' minus keys act on it at once.
            If origem = False Then
                If tvProdutos.RowCount > 0 Then
                    Me.tvProdutos.Focus()
                End If
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' For each box holding a number, sets MesaCartao to it and calls MesaBloqueiaMesaCartao with
    ''' all three flags False. A box that is empty or non-numeric is skipped, so this is safe to
    ''' call on a fresh screen.
    ''' </summary>
    Public Sub LiberaOrigemDestino()
        Try
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa)

            If IsNumeric(gwTxtOrigem.txt.Text) Then
                vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtOrigem.txt.Text)
                vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
            End If

            If IsNumeric(gwTxtDestino.txt.Text) Then
                vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtDestino.txt.Text)
                vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Passing realizarPergunta=False skips the final Yes/No prompt, as SelecionaTodos does after
    ''' its own prompt. Passing somenteBloquearDestino=True stops right after both numbers are
    ''' validated, before any item moves.
    ''' </summary>
    Public Sub ConfirmaTransferencia(Optional ByVal realizarPergunta As Boolean = True, Optional ByVal somenteBloquearDestino As Boolean = False)
        Try
            Dim idFinal As Integer = 0
            Dim possuiProduto As Boolean = False

            If Not IsNumeric(gwTxtOrigem.txt.Text) Then
                MsgBox("Informe a origem!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            ElseIf CInt(gwTxtOrigem.txt.Text) <= 0 Then
                MsgBox("Informe a origem!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            End If

            If Not IsNumeric(gwTxtDestino.txt.Text) Then
                MsgBox("Informe o destino!", MsgBoxStyle.Critical, "Cydarel")
                ' A bad destination still returns focus to the origin box, matching
                ' AlteraQuantidade and SelecionaTodos.
                Me.gwTxtOrigem.Focus()
                Exit Sub
            ElseIf CInt(gwTxtDestino.txt.Text) <= 0 Then
                MsgBox("Informe o destino!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            End If

            ' Compared as integers, so "07" and "7" count as the same number.
            If CInt(gwTxtOrigem.txt.Text) = CInt(gwTxtDestino.txt.Text) Then
                MsgBox("Origem e Destino iguais!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtDestino.Focus()
                Exit Sub
            End If

            If tvProdutos.RowCount <= 0 Then
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            Try
                vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa)

                vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtOrigem.txt.Text)
                ' Origin and destination are validated in that order, each after setting
                ' MesaCartao. If either check throws, the Catch calls LiberaOrigemDestino for both
                ' numbers before showing the message.
                vendasFuncoes.MesaValidaMesaCartao()

                vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtDestino.txt.Text)
                vendasFuncoes.MesaValidaMesaCartao()

                If somenteBloquearDestino = True Then
                    'Somente transferencia de mesas.
                    Exit Sub
                End If

            Catch ex As Exception
                LiberaOrigemDestino()
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End Try

            ' Pre-scan for at least one row to move. A row qualifies when motivo_exclusao is
            ' non-empty and either non-numeric or greater than zero; a value of "0" or "" does not
            ' count.
            For i As Integer = 0 To tvProdutos.RowCount - 1
                If tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString() <> "" Then
                    If IsNumeric(tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString()) Then
                        If CDec(tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString()) > 0 Then
                            possuiProduto = True
                            Exit For
                        End If
                    Else
                        possuiProduto = True
                        Exit For
                    End If
                End If
            Next

            If possuiProduto = False Then
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            If realizarPergunta = True Then
                If MsgBox("Você confirmar a transferência para o destino: " & gwTxtDestino.txt.Text, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            'Realiza transferencia
            Me.Enabled = False

            ' The id generated here is kept in idFinal for the receipt. Each MesaTrafereProduto
            ' call below also reads NumeroIdPrincipal again, so all rows share this id unless
            ' those calls change it.
            Call vendasFuncoes.GeraNumeroProdutoEspecial()
            idFinal = CInt(vendasFuncoes.LancamentoDados.NumeroIdPrincipal)

            For i As Integer = 0 To tvProdutos.RowCount - 1
                ' Progress is 1-based, so for 5 rows the bar goes from 1/5 to 5/5.
                funcoesLocais.BarraStatus(Me, i + 1, tvProdutos.RowCount, "Transferindo...")

                If tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString() <> "" Then
                    If IsNumeric(tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString()) Then
                        If CDec(tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString()) > 0 Then
                            ' A selected amount for which VerificaSeEDecimal returns True is
                            ' passed with quantity 0D and first flag False. Otherwise the amount
                            ' is passed as-is, and the first flag is True only when principal_id
                            ' is 0 or less. For example, amount 2 with principal_id 0 is sent as
                            ' (True, ..., 2D).
                            If utilitarios.VerificaSeEDecimal(CDec(tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString())) = True Then
                                Call vendasFuncoes.MesaTrafereProduto(False, CInt(tvProdutos.GetRowCellValue(i, "id").ToString()), CInt(vendasFuncoes.LancamentoDados.NumeroIdPrincipal), CInt(gwTxtOrigem.txt.Text), CInt(gwTxtDestino.txt.Text), CLng(tvProdutos.GetRowCellValue(i, "codigo_produto").ToString()), 0D, vendasFuncoes.Abertura.CodigoGerente, vendasFuncoes.Abertura.NomeCompletoGerente, 0L)
                            Else
                                If CInt(tvProdutos.GetRowCellValue(i, "principal_id").ToString()) > 0 Then
                                    Call vendasFuncoes.MesaTrafereProduto(False, CInt(tvProdutos.GetRowCellValue(i, "id").ToString()), CInt(vendasFuncoes.LancamentoDados.NumeroIdPrincipal), CInt(gwTxtOrigem.txt.Text), CInt(gwTxtDestino.txt.Text), CLng(tvProdutos.GetRowCellValue(i, "codigo_produto").ToString()), CDec(tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString()), vendasFuncoes.Abertura.CodigoGerente, vendasFuncoes.Abertura.NomeCompletoGerente, 0L)
                                Else
                                    Call vendasFuncoes.MesaTrafereProduto(True, CInt(tvProdutos.GetRowCellValue(i, "id").ToString()), CInt(vendasFuncoes.LancamentoDados.NumeroIdPrincipal), CInt(gwTxtOrigem.txt.Text), CInt(gwTxtDestino.txt.Text), CLng(tvProdutos.GetRowCellValue(i, "codigo_produto").ToString()), CDec(tvProdutos.GetRowCellValue(i, "motivo_exclusao").ToString()), vendasFuncoes.Abertura.CodigoGerente, vendasFuncoes.Abertura.NomeCompletoGerente, 0L)
                                End If
                            End If

                        End If
                    Else
                        ' A non-numeric, non-empty motivo_exclusao is still transferred, with
                        ' quantity 0D and first flag False.
                        Call vendasFuncoes.MesaTrafereProduto(False, CInt(tvProdutos.GetRowCellValue(i, "id").ToString()), CInt(vendasFuncoes.LancamentoDados.NumeroIdPrincipal), CInt(gwTxtOrigem.txt.Text), CInt(gwTxtDestino.txt.Text), CLng(tvProdutos.GetRowCellValue(i, "codigo_produto").ToString()), 0D, vendasFuncoes.Abertura.CodigoGerente, vendasFuncoes.Abertura.NomeCompletoGerente, 0L)
                    End If
                End If
            Next

            If configuracao.Geral.ImprimirComprovanteDeTransferencia = True Then
                Call vendasFuncoes.ImprimeComprovanteTransferencia(idFinal)
            End If


            funcoesLocais.BarraFechar()
            Me.Enabled = True

            ' Must run before NovaTransferencia clears the boxes, since liberaCatraca and
            ' LiberaOrigemDestino both read the origin and destination numbers from them.
            Call liberaCatraca()
            Call LiberaOrigemDestino()
            Call NovaTransferencia()

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, False)
            Me.Fechar()
            Exit Sub
        End Try
    End Sub


    Public Sub liberaCatraca()
        Try
            ' Calls CatracaGravacao for origin then destination. If either box is not numeric,
            ' CInt throws and the error is logged through utilitarios instead of funcoesLocais.
            vendasFuncoes.CatracaGravacao(CInt(gwTxtOrigem.txt.Text))
            vendasFuncoes.CatracaGravacao(CInt(gwTxtDestino.txt.Text))
        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Balcao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one unit, or a whole fractional amount, for row posicao between quantidade (left at
    ''' the origin) and motivo_exclusao (to transfer). Values are read from the focused row, so
    ''' callers focus posicao first.
    ''' </summary>
    Public Sub AlteraQuantidade(ByVal eParaSomar As Boolean, ByVal posicao As Integer)
        Try
            If Not IsNumeric(gwTxtOrigem.txt.Text) Then
                MsgBox("Informe a origem!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            ElseIf CInt(gwTxtOrigem.txt.Text) <= 0 Then
                MsgBox("Informe a origem!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            End If

            If Not IsNumeric(gwTxtDestino.txt.Text) Then
                MsgBox("Informe o destino!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            ElseIf CInt(gwTxtDestino.txt.Text) <= 0 Then
                MsgBox("Informe o destino!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            End If

            If CInt(gwTxtOrigem.txt.Text) = CInt(gwTxtDestino.txt.Text) Then
                MsgBox("Origem e Destino iguais!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtDestino.Focus()
                Exit Sub
            End If

            If tvProdutos.RowCount <= 0 Then
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            Dim linhaAtual As DataRow = tvProdutos.GetFocusedDataRow()

            If IsNothing(linhaAtual) Then
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            Dim quantidadeAtual As Decimal = CDec(linhaAtual("quantidade").ToString())
            Dim quantidadeMovimentada As Decimal = 0
            ' IIf evaluates both branches, and a blank or non-numeric motivo_exclusao becomes 0.
            Dim motivoAtual As Decimal = CDec(IIf(IsNumeric(linhaAtual("motivo_exclusao").ToString()), linhaAtual("motivo_exclusao").ToString(), 0))
            Dim tipoProduto As String = linhaAtual("tipo_produto").ToString()
            ' After the first manual adjustment, the destination and transfer-all are locked until
            ' NovaTransferencia resets the screen.
            gwTxtDestino.Enabled = False
            btnTransferirTodos.Enabled = False

            ' An INTEIRO row whose quantity VerificaSeEDecimal flags is handled as FRACIONADO,
            ' moving its whole amount instead of one unit.
            If tipoProduto = "INTEIRO" Then
                If utilitarios.VerificaSeEDecimal(quantidadeAtual) = True Then
                    tipoProduto = "FRACIONADO"
                End If
            End If

            If tipoProduto = "INTEIRO" Then
                ' With quantidade 3 and motivo 0, plus gives quantidade 2 and motivo 1, and minus
                ' then gives back 3 and 0. Minus at motivo 0 or plus at quantidade 0 moves
                ' nothing.
                If eParaSomar = True Then
                    If quantidadeAtual > 0 Then
                        quantidadeMovimentada = 1
                    Else
                        quantidadeMovimentada = 0
                    End If

                    motivoAtual = motivoAtual + quantidadeMovimentada
                    quantidadeAtual = quantidadeAtual - quantidadeMovimentada
                Else
                    If motivoAtual > 0 Then
                        quantidadeMovimentada = 1
                    Else
                        quantidadeMovimentada = 0
                    End If

                    motivoAtual = motivoAtual - quantidadeMovimentada
                    quantidadeAtual = quantidadeAtual + quantidadeMovimentada
                End If

                tvProdutos.SetRowCellValue(posicao, "quantidade", quantidadeAtual)
                tvProdutos.SetRowCellValue(posicao, "quantidade_texto", quantidadeAtual)
                tvProdutos.SetRowCellValue(posicao, "motivo_exclusao", motivoAtual)
            Else
                ' Fractional rows move the full quantidade_texto string into motivo_exclusao and
                ' blank the source, or the reverse on minus. The quantidade column itself is not
                ' changed.
                If eParaSomar = True Then
                    If tvProdutos.GetRowCellValue(posicao, "quantidade_texto").ToString() <> "" Then
                        tvProdutos.SetRowCellValue(posicao, "motivo_exclusao", tvProdutos.GetRowCellValue(posicao, "quantidade_texto").ToString())
                        tvProdutos.SetRowCellValue(posicao, "quantidade_texto", "")
                    End If
                Else
                    If tvProdutos.GetRowCellValue(posicao, "motivo_exclusao").ToString() <> "" Then
                        tvProdutos.SetRowCellValue(posicao, "quantidade_texto", tvProdutos.GetRowCellValue(posicao, "motivo_exclusao").ToString())
                        tvProdutos.SetRowCellValue(posicao, "motivo_exclusao", "")
                    End If
                End If
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub SelecionaTodos()
        Try
            If Not IsNumeric(gwTxtOrigem.txt.Text) Then
                MsgBox("Informe a origem!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            ElseIf CInt(gwTxtOrigem.txt.Text) <= 0 Then
                MsgBox("Informe a origem!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            End If

            If Not IsNumeric(gwTxtDestino.txt.Text) Then
                MsgBox("Informe o destino!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            ElseIf CInt(gwTxtDestino.txt.Text) <= 0 Then
                MsgBox("Informe o destino!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtOrigem.Focus()
                Exit Sub
            End If

            If CInt(gwTxtOrigem.txt.Text) = CInt(gwTxtDestino.txt.Text) Then
                MsgBox("Origem e Destino iguais!", MsgBoxStyle.Critical, "Cydarel")
                Me.gwTxtDestino.Focus()
                Exit Sub
            End If

            If tvProdutos.RowCount <= 0 Then
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            If MsgBox("Deseja transferir todos os produto?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Marks every row for transfer by moving quantidade_texto into motivo_exclusao and
            ' zeroing quantidade, whatever was adjusted before.
            For i As Integer = 0 To tvProdutos.RowCount - 1
                tvProdutos.SetRowCellValue(i, "motivo_exclusao", tvProdutos.GetRowCellValue(i, "quantidade_texto").ToString())
                tvProdutos.SetRowCellValue(i, "quantidade", "0")
                tvProdutos.SetRowCellValue(i, "quantidade_texto", "")
            Next

            ' The question was already asked above, so the confirmation runs without the second
            ' prompt.
            Call ConfirmaTransferencia(False, False)
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub SelecionaLinha(ByVal somar As Boolean)
        Try
            If tvProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim linhaAtual As DataRow = tvProdutos.GetFocusedDataRow()

            If IsNothing(linhaAtual) Then
                Exit Sub
            End If

            Call AlteraQuantidade(somar, tvProdutos.FocusedRowHandle)
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Private Sub frm_transferncia_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loads only when the form is actually visible as it is shown.
        If Me.Visible Then
            Call NovoFormLoad()
        End If
    End Sub

    Private Sub frm_transferncia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ignores shortcuts while ConfirmaTransferencia has the form disabled.
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F3 Then
            Call NovaTransferencia()
        End If

        If e.KeyCode = Keys.F5 Then
            Call ConfirmaTransferencia()
        End If

        If e.KeyCode = Keys.F9 Then
            ' F9 respects the button's state, so transfer-all cannot be triggered by key after a
            ' row was adjusted manually.
            If btnTransferirTodos.Enabled = True Then
                Call SelecionaTodos()
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            Call Fechar()
        End If
    End Sub

    Private Sub tvProdutos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick
        Try
            ' Focuses the clicked row first, because AlteraQuantidade reads values from the
            ' focused row but writes to the handle it receives.
            tvProdutos.FocusedRowHandle = CInt(e.DataItem.RowHandle)
            Select Case e.Item.Name
                Case "btnMais"
                    Call AlteraQuantidade(True, CInt(e.DataItem.RowHandle))
                Case "btnMenos"
                    Call AlteraQuantidade(False, CInt(e.DataItem.RowHandle))
            End Select
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
        If e.KeyCode = Keys.Add Then
            Call AlteraQuantidade(True, tvProdutos.FocusedRowHandle)
        End If

        If e.KeyCode = Keys.Subtract Then
            Call AlteraQuantidade(False, tvProdutos.FocusedRowHandle)
        End If
    End Sub

#Region "Controles"

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Call NovaTransferencia()
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        Call ConfirmaTransferencia()
    End Sub

    Private Sub btnTransferirTodos_Click(sender As Object, e As EventArgs) Handles btnTransferirTodos.Click
        Call SelecionaTodos()
    End Sub

    Private Sub btnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click
        Call SelecionaLinha(True)
    End Sub

    Private Sub btnDiminuir_Click(sender As Object, e As EventArgs) Handles btnDiminuir.Click
        Call SelecionaLinha(False)
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Call Fechar()
    End Sub

    Private Sub gwTxtOrigem_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtOrigem.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CarregaProdutosOrigem(True)
        End If
    End Sub

    Private Sub gwTxtDestino_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtDestino.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CarregaProdutosOrigem(False)
        End If
    End Sub

    Private Sub gwTxtDestino_GotFocus(sender As Object, e As EventArgs) Handles gwTxtDestino.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.TRANSFERENCIA_DESTINO
    End Sub

    Private Sub gwTxtOrigem_GotFocus(sender As Object, e As EventArgs) Handles gwTxtOrigem.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.TRANSFERENCIA_ORIGEM
    End Sub

    Private Sub gwTxtOrigem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtOrigem.KeyPress
        ' Restricts both boxes to digits and backspace, so the IsNumeric checks mainly fail on
        ' empty text.
        Call utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub gwTxtDestino_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtDestino.KeyPress
        Call utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

#End Region

End Class
