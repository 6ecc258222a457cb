''' <summary>
''' Windows form for blocking a card or lifting its block, listing the cards that are currently
''' blocked, and printing a bill for the card focused in that list. When the form is shown,
''' NovoFormLoad builds the title, the on-screen keyboard and the footer buttons, then calls Novo,
''' which reloads the list and resets the inputs. Function keys, buttons and Enter in the card box
''' all route to the same few methods. GravaCartao and ConsultaConsumo both use the shared
''' vendasFuncoes.LancamentoDados.MesaCartao field: one writes the chosen card there before the
''' checks, the other reads back the card picked in the lookup dialog. Fechar only hides the form,
''' so the caller keeps the instance.
''' </summary>
Public Class frm_bloquear_cartao

    ''' <summary>
    ''' Set by the caller before the form is shown; any value above zero is put into the card box on
    ''' load, and this form never resets it.
    ''' </summary>
    Public numeroCartaoBloqueio As Integer = 0

    Public Sub New()
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
    End Sub
    Sub NovoFormLoad()

        Try
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Bloquear Cartão"
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.BLOQUEIO_CARTAO, True)

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)

            ' Novo clears the card box, so the prefill below must come after it.
            Novo()

            ' The Integer becomes the box text through implicit conversion, so 15 shows as "15".
            If numeroCartaoBloqueio > 0 Then gwTxtCartao.txt.Text = numeroCartaoBloqueio
            gwTxtCartao.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    Sub CarregaListagem()

        Try

            Dim dtbTemp As New DataTable, ValorTot As Decimal : ValorTot = 0

            ' Only cards in the blocked state are asked for, so the grid shows the blocked list
            ' alone.
            dtbTemp = vendasFuncoes.MesaBloqueioListagem(TorvaBex.OpcaoBloqueioCartaoEnum.Bloqueados)

            grdControlCartao.DataSource = dtbTemp

            For linha As Integer = 0 To dtbTemp.Rows.Count - 1
                ' A DBNull in total_servico makes CDec throw, which goes to the Catch and stops
                ' the loop.
                ValorTot = ValorTot + CDec(dtbTemp.Rows(linha).Item("total_servico"))
            Next

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    Sub Novo()

        Try

            CarregaListagem()

            ' Index 0 is block mode and any other index is unblock mode, as GravaCartao reads it.
            optOpcao.SelectedIndex = 0
            gwTxtCartao.txt.Text = ""
            gwTxtCartao.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' When eDesbloqueio is True, the method returns before doing anything; every caller shown
    ''' passes no argument.
    ''' </summary>
    Sub GravaCartao(Optional ByVal eDesbloqueio As Boolean = False)

        Try

            Dim Cartao As Integer = 0, Motivo As String = ""

            If eDesbloqueio = False Then

                If IsNumeric(gwTxtCartao.txt.Text) = False Then
                    MessageBox.Show("Necessário informar o numero do cartão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtCartao.Focus()
                    Exit Sub
                End If

                ' "0" or "-3" pass the numeric check but are refused here with the same message.
                If CInt(gwTxtCartao.txt.Text) <= 0 Then
                    MessageBox.Show("Necessário informar o numero do cartão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtCartao.Focus()
                    Exit Sub
                End If

                Cartao = gwTxtCartao.txt.Text

            Else
                Exit Sub
            End If
            '
            vendasFuncoes.LancamentoDados.MesaCartao = Cartao

            ' The chosen card is written to MesaCartao before these checks, which take no card
            ' argument. Blocking needs a card that is not yet blocked and shows
            ' vendasFuncoes.Ocorrencia otherwise; unblocking needs a blocked card.
            If optOpcao.SelectedIndex = 0 Then
                If vendasFuncoes.MesaBloqueioVerificaSeEstaBloqueado = True Then
                    MessageBox.Show(vendasFuncoes.Ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                If vendasFuncoes.MesaBloqueioVerificaSeEstaBloqueado = False Then
                    MessageBox.Show("Cartão não esta bloqueado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            '

            If optOpcao.SelectedIndex = 0 Then

                ' The reason form is created on first use and reused afterwards. Clearing motivo
                ' first keeps an earlier reason from being accepted.
                If IsNothing(form_motivo_cancelamento) Then form_motivo_cancelamento = New frm_motivo_cancelamento

                form_motivo_cancelamento.motivo = ""
                form_motivo_cancelamento.ShowDialog()

                ' A blank or whitespace-only reason aborts. In unblock mode this prompt is skipped
                ' and Motivo stays "".
                If Trim(form_motivo_cancelamento.motivo) = "" Then
                    MsgBox("Motivo inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If

                Motivo = form_motivo_cancelamento.motivo

            End If
            '
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.BLOQUEIO_CARTAO

            ' Answering No exits and leaves the card text and the mode as entered.
            If MessageBox.Show("Você confirma esta operação?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            '
            vendasFuncoes.MesaBloqueiaDesbloqueiaCartao(IIf(optOpcao.SelectedIndex = 0, True, False), Motivo)
            '
            CarregaListagem()
            ' Novo sets the mode back to block and clears the box for the next card.
            Novo()
            '
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    Sub Fechar()
        Me.Hide()
    End Sub
    Sub ImprimirConta()

        Try

            ' Needs rows and a focused data row; otherwise the method returns without any message.
            If tvCartao.RowCount <= 0 Then Exit Sub

            Dim dtr As DataRow = tvCartao.GetFocusedDataRow
            If IsNothing(dtr) Then Exit Sub

            ' 'Imprime pre-conta 
            Me.Enabled = False
            '
            If configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.Nenhum Then

                ' With no active emitter model, the pre-bill is built here from the card number
                ' and sent as a non-fiscal document.
                impressor.DadosPesquisa = New MireVel.cls_dados_consulta_impressora
                impressor.DadosPesquisa.NumeroControle = dtr.Item("numero_cartao").ToString

                impressor.PreConta(False, False)

                If impressor.PreConta(False, False) = False Then
                    ' The form was disabled above, so it must be enabled again before this early
                    ' exit.
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro ao realizar o fechamento desta conta!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If

                vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(impressor.ConteudoImpressao))

                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, TorvaBex.VesaoSistemaEnum.Nenhum, "", 0)

            Else
                ' With an emitter model active, printing is handed to MesaAcionaImpressor as a
                ' closing operation for this card.
                vendasFuncoes.MesaAcionaImpressor(MireVel.SetorOperacaoImpressaoEnum.Mesa, CytaRio.ModuloVendaEnum.Nenhum, MireVel.OperacaoSolicitadaImpressaoEnum.Fechamento,
                                                            False, CInt(dtr.Item("numero_cartao").ToString), MireVel.SetorSolicitacaoImpressaoEnum.Nenhum, 0, "", 0D)
            End If
            '
            Me.Enabled = True

        Catch ex As Exception
            ' Enabling the form again here keeps an exception from leaving it locked.
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    Sub ConsultaConsumo()

        Try

            ' Zeroing first means only a card picked in the lookup dialog counts. Zeroing again
            ' afterwards keeps the value out of later operations.
            vendasFuncoes.LancamentoDados.MesaCartao = 0

            If IsNothing(mdl_formularios.form_consulta_consumo) Then mdl_formularios.form_consulta_consumo = New frm_consulta_consumo_cartao
            mdl_formularios.form_consulta_consumo.ShowDialog()

            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                gwTxtCartao.txt.Text = vendasFuncoes.LancamentoDados.MesaCartao
            Else
                gwTxtCartao.txt.Text = ""
            End If

            vendasFuncoes.LancamentoDados.MesaCartao = 0

            gwTxtCartao.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    Private Sub frm_bloquear_cartao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The guard runs the load only when the form is actually visible.
        If Visible Then NovoFormLoad()
    End Sub
    Private Sub frm_bloquear_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Keys are ignored while printing has the form disabled.
        If Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then GravaCartao()
        If e.KeyCode = Keys.F9 Then ImprimirConta()
        If e.KeyCode = Keys.F12 Then ConsultaConsumo()
        If e.KeyCode = Keys.Escape Then Fechar()

    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Novo()
    End Sub
    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        GravaCartao()
    End Sub
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ImprimirConta()
    End Sub
    Private Sub btnConsultaConsumo_Click(sender As Object, e As EventArgs) Handles btnConsultaConsumo.Click
        ConsultaConsumo()
    End Sub
    Private Sub gwTxtCartao_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtCartao.KeyDown

        ' Enter in the card box confirms, just like F5 and the confirm button.
        If e.KeyCode = Keys.Enter Then
            GravaCartao()
            Exit Sub
        End If

    End Sub
    Private Sub gwTxtCartao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtCartao.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
End Class
