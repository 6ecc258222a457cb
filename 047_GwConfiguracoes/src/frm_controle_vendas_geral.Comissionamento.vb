' Manages the per-sector commission table on the sales control settings form and keeps receipt,
' service and transfer options enabled in step with their parent checkboxes. Rows go into
' grdViewComissionamento through AdicionaComissaoGrid, which refuses a second row flagged SIM in
' setor_belnonex and any entry that would push the percentage total past 100. ChecaStatusBotoes
' then recomputes the total to decide which of the add, delete and save buttons are enabled.
' Saving runs ValidaComissaoGrid, which requires a total of at least 100 and one flagged row
' before SalvaComissaoGrid persists the rows whose id is still empty. Deleting drops an unsaved
' row from the grid only, while a saved row is removed from storage before it leaves the grid.
Imports GwEnum.EnumConfiguracoes.Controle_Vendas_Geral

Partial Public Class frm_controle_vendas_geral
    Inherits System.Windows.Forms.Form

#Region "Atributos"
    ''' <summary>
    ''' Reset at the start of every SalvaComissaoGrid call and set there when persisting fails;
    ''' ValidaComissaoGrid reads it right after the call to decide whether to show the success
    ''' message.
    ''' </summary>
    Private bErroGravacaoComissao As Boolean
#End Region

#Region "Metodos"

    ''' <summary>
    ''' Checks that both entry fields are filled, then appends a row holding the description, the
    ''' typed percentage and SIM or NÃO from the flag checkbox. With rows of 60 and 30 already
    ''' present, 10 is accepted (total 100) but 20 is refused (total 110) and the fields are
    ''' cleared. With an empty grid the total and flag checks are skipped, so the first entry is
    ''' added as typed.
    ''' </summary>
    Public Sub AdicionaComissaoGrid()
        Try
            Dim iTotalComissao As Integer
            Dim bExiteSetorBelnonex As Boolean

            If txtDescricaoSetor.Text = "" Then
                MsgBox("Informe a Descrição!", MsgBoxStyle.Critical, "Cydarel")
                txtDescricaoSetor.Focus()
                Exit Sub
            End If

            If txtValorComissao.Text = "" Then
                MsgBox("Informe o Valor da Comissão!", MsgBoxStyle.Critical, "Cydarel")
                txtValorComissao.Focus()
                Exit Sub
            End If

            If grdViewComissionamento.RowCount > 0 Then
                'Verifica a soma das porcentagens
                grdViewComissionamento.FocusedRowHandle = 0
                For i As Integer = 0 To grdViewComissionamento.RowCount - 1
                    ' Sums the percentage of every row and notes whether any row already carries
                    ' the SIM flag.
                    iTotalComissao += CDbl(grdViewComissionamento.GetRowCellValue(i, "valor"))
                    If (grdViewComissionamento.GetRowCellValue(i, "setor_belnonex")).ToString = "SIM" Then
                        bExiteSetorBelnonex = True
                    End If
                Next

                ' A second flagged row is refused only when the checkbox is ticked for the new
                ' entry; unflagged rows can still be added.
                If bExiteSetorBelnonex And chkSetorBelnonex.Checked Then
                    MsgBox("Setor Garçom já lançado!", MsgBoxStyle.Critical, "Cydarel")
                    LimparCamposComissao()
                    Exit Sub
                End If

                ' A total of exactly 100 blocks further entries before the new value is even read.
                If iTotalComissao = 100 Then
                    MsgBox("A Porcentagem da comissão já atingiu 100%", MsgBoxStyle.Critical, "Cydarel")
                    LimparCamposComissao()
                    Exit Sub
                Else
                    'Faz a verificação se está inserindo um valor que estoura a porcentagem
                    iTotalComissao += txtValorComissao.Text
                    ' The new value is added to the existing total here, so the limit applies to
                    ' the sum after insertion, not to the single entry.
                    If iTotalComissao > 100 Then
                        MsgBox("A Porcentagem da comissão não pode superar os 100%", MsgBoxStyle.Critical, "Cydarel")
                        LimparCamposComissao()
                        Exit Sub
                    End If
                End If
            End If

            ' AddNewRow focuses the new row, so the following SetFocusedRowCellValue calls fill
            ' it. The id column is left empty, which marks the row as unsaved for
            ' SalvaComissaoGrid and ExcluirComissaoGrid.
            grdViewComissionamento.AddNewRow()
            grdViewComissionamento.SetFocusedRowCellValue(grdViewComissionamento.Columns("descricao"), txtDescricaoSetor.Text)
            grdViewComissionamento.SetFocusedRowCellValue(grdViewComissionamento.Columns("valor"), txtValorComissao.Text)
            grdViewComissionamento.SetFocusedRowCellValue(grdViewComissionamento.Columns("setor_belnonex"), IIf(chkSetorBelnonex.Checked, "SIM", "NÃO"))
            LimparCamposComissao()
            ' Refreshes the buttons from the new total; reaching 100 disables adding and enables
            ' saving.
            ChecaStatusBotoes()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused row after a Yes/No confirmation whose default button is No. A row with
    ''' an empty id exists only in the grid and is simply removed; a row with an id is first deleted
    ''' through ControleVendasGeral.ExcluiComissao.
    ''' </summary>
    Public Sub ExcluirComissaoGrid()
        Try
            If grdViewComissionamento.RowCount > 0 Then
                Dim dr As DataRow = grdViewComissionamento.GetFocusedDataRow
                ' The handle is captured before the dialog so the row that was shown in the
                ' confirmation is the one deleted.
                Dim rowIndex As Integer = grdViewComissionamento.FocusedRowHandle
                If Not IsNothing(dr) Then
                    If MsgBox("Você confirma a exclusão deste registro?" + vbCrLf + vbCrLf + "Descrição: " + dr("descricao").ToString + vbCrLf + "Comissão: " & dr("valor") & "%", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                        'Verifica se é um registro inserido
                        If dr("id").ToString = "" Then
                            grdViewComissionamento.DeleteRow(rowIndex)
                        Else
                            'Exclusão na tabela de comissões
                            Try
                                configuracao = New cls_configuracao
                                ' If ExcluiComissao throws, its message is shown and the row stays
                                ' in the grid, because DeleteRow is reached only after the call
                                ' returns.
                                configuracao.ControleVendasGeral.ExcluiComissao(CInt(dr("id")))
                                configuracao = Nothing
                                grdViewComissionamento.DeleteRow(rowIndex)
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                            End Try
                        End If

                        ChecaStatusBotoes()
                    End If
                End If
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Final check before saving: a total below 100 or no row flagged SIM aborts with a message and
    ''' clears the entry fields. Example: rows of 70 and 30 with one flagged row pass and are saved.
    ''' Totals above 100 are not tested here; AdicionaComissaoGrid keeps entries from reaching them.
    ''' </summary>
    Public Sub ValidaComissaoGrid()
        Try
            Dim iTotalComissao As Integer
            Dim bExiteSetorBelnonex As Boolean

            For i As Integer = 0 To grdViewComissionamento.RowCount - 1
                iTotalComissao += CDbl(grdViewComissionamento.GetRowCellValue(i, "valor"))
                If (grdViewComissionamento.GetRowCellValue(i, "setor_belnonex")).ToString = "SIM" Then
                    bExiteSetorBelnonex = True
                End If
            Next

            If iTotalComissao < 100 Then
                MsgBox("O Valor da comissão precisa fechar em 100%", MsgBoxStyle.Critical, "Cydarel")
                LimparCamposComissao()
                Exit Sub
            ElseIf bExiteSetorBelnonex = False Then
                MsgBox("Não foi informado nenhum setor como GARÇOM, verifique!", MsgBoxStyle.Critical, "Cydarel")
                LimparCamposComissao()
                Exit Sub
            Else
                SalvaComissaoGrid()
                ' The success message depends on bErroGravacaoComissao, since SalvaComissaoGrid
                ' reports its own failures and returns normally.
                If Not bErroGravacaoComissao Then MsgBox("Comissionamento Salvo com Sucesso!", MsgBoxStyle.Information, "Cydarel")
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Persists only the rows whose id is empty, reusing one cls_configuracao for all of them. Each
    ''' row's values are loaded into ControleVendasGeral, GravaComissao is called, and the
    ''' IdComissionamento it leaves is written back to the id cell, so a later save skips that row
    ''' and a deletion goes to storage. The inner Catch ends the loop at the first failure: rows
    ''' already written keep their new ids and the rest stay unsaved.
    ''' </summary>
    Public Sub SalvaComissaoGrid()
        bErroGravacaoComissao = False
        Try
            Try
                configuracao = New cls_configuracao
                For i As Integer = 0 To grdViewComissionamento.RowCount - 1
                    If (grdViewComissionamento.GetRowCellValue(i, "id")).ToString = "" Then
                        configuracao.ControleVendasGeral.DescricaoComissionamento = (grdViewComissionamento.GetRowCellValue(i, "descricao")).ToString
                        ' The grid text flag is stored as 1 for SIM and 0 for anything else.
                        configuracao.ControleVendasGeral.SetorBelnonex = IIf((grdViewComissionamento.GetRowCellValue(i, "setor_belnonex")).ToString = "SIM", 1, 0)
                        configuracao.ControleVendasGeral.ValorComissao = CDbl(grdViewComissionamento.GetRowCellValue(i, "valor"))
                        configuracao.ControleVendasGeral.GravaComissao()
                        grdViewComissionamento.SetRowCellValue(i, "id", configuracao.ControleVendasGeral.IdComissionamento)
                    End If
                Next
                configuracao = Nothing
            Catch ex As Exception
                bErroGravacaoComissao = True
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With chkComissaoPorSetor unchecked all three buttons are disabled. Otherwise the total
    ''' decides: exactly 100 enables save and disables add, and any positive total enables delete.
    ''' Example: a total of 40 leaves add and delete enabled and save disabled.
    ''' </summary>
    Public Sub ChecaStatusBotoes()
        Try
            If chkComissaoPorSetor.Checked = False Then
                btnAdicionaComissao.Enabled = False
                btnExcluir.Enabled = False
                btnSalvarComissionamento.Enabled = False
            Else
                Dim iTotalComissao As Integer
                For i As Integer = 0 To grdViewComissionamento.RowCount - 1
                    ' Moving the focus through every row leaves the last row focused when the loop
                    ' ends.
                    grdViewComissionamento.FocusedRowHandle = i
                    iTotalComissao += CDbl(grdViewComissionamento.GetRowCellValue(i, "valor"))
                Next

                btnAdicionaComissao.Enabled = True
                btnSalvarComissionamento.Enabled = False
                btnExcluir.Enabled = False

                If iTotalComissao = 100 Then
                    btnSalvarComissionamento.Enabled = True
                    btnAdicionaComissao.Enabled = False
                End If
                If iTotalComissao > 0 Then btnExcluir.Enabled = True
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the entry fields, unticks the flag, returns grid focus to the first row and puts the
    ''' cursor in the description box ready for the next entry.
    ''' </summary>
    Public Sub LimparCamposComissao()
        Try
            grdViewComissionamento.FocusedRowHandle = 0
            txtDescricaoSetor.Text = ""
            chkSetorBelnonex.Checked = False
            txtValorComissao.Text = ""
            txtDescricaoSetor.Focus()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The service value box is editable only while chkCobrarServico is checked.
    ''' </summary>
    Public Sub ValidaServico()
        Try
            If chkCobrarServico.Checked = True Then
                txtValorServico.Enabled = True
            Else
                txtValorServico.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The four receipt-type checkboxes and the sale summary option follow
    ''' chkImprimirReciboPagamento. Turning it off also unchecks the summary, which raises that
    ''' checkbox's CheckedChanged when its value changes and so runs OcultaCamposRecibo.
    ''' </summary>
    Public Sub ValidacaoCampoRecibo()
        Try
            chkReciboMesa.Enabled = False
            chkReciboCartao.Enabled = False
            chkReciboBalcao.Enabled = False
            chkReciboDelivery.Enabled = False

            If Not chkImprimirReciboPagamento.Checked Then
                chkReciboResumoVenda.Checked = False
                chkReciboResumoVenda.Enabled = False
            Else
                chkReciboResumoVenda.Enabled = True
                chkReciboMesa.Enabled = True
                chkReciboCartao.Enabled = True
                chkReciboBalcao.Enabled = True
                chkReciboDelivery.Enabled = True
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregarCombos()
        Try
            ' Clearing first keeps repeated calls from duplicating the two layout entries; the
            ' first one is then selected.
            cmbLayoutListaLancamento.Properties.Items.Clear()

            cmbLayoutListaLancamento.Properties.Items.Add("LAYOUT 1")
            cmbLayoutListaLancamento.Properties.Items.Add("LAYOUT 2")
            cmbLayoutListaLancamento.SelectedIndex = 0

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The module and barcode options are enabled only while the sale summary receipt is checked.
    ''' </summary>
    Public Sub OcultaCamposRecibo()
        Try
            chkReciboExibirModulo.Enabled = False
            chkReciboExibirCodigoBarras.Enabled = False

            If chkReciboResumoVenda.Checked Then
                chkReciboExibirModulo.Enabled = True
                chkReciboExibirCodigoBarras.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unchecking the transfer receipt also unchecks and locks the production printing option, so
    ''' it cannot stay on without its parent.
    ''' </summary>
    Public Sub DesabilitaTransferenciaProducao()
        Try
            If chkImprimirComprovanteTransferencia.Checked Then
                chkTransferennciaImprimirProducao.Enabled = True
            Else
                chkTransferennciaImprimirProducao.Enabled = False
                chkTransferennciaImprimirProducao.Checked = False
            End If
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' NovoForm runs each time the form becomes visible, not only on the first load.
    ''' </summary>
    Private Sub frm_controle_vendas_geral_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            NovoForm()
        End If
    End Sub

    Private Sub txtValorServico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorServico.KeyPress
        Try
            ' The typed character is replaced by whatever ValidaValorMonetarioDigitacao returns
            ' for it, given the text already in the box.
            e.KeyChar = UtilitariosGlobal.ValidaValorMonetarioDigitacao(e, txtValorServico.Text)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub txtValorTroco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorTroco.KeyPress
        Try
            e.KeyChar = UtilitariosGlobal.ValidaValorMonetarioDigitacao(e, txtValorTroco.Text)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub txtValorComissao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorComissao.KeyPress
        Try
            e.KeyChar = UtilitariosGlobal.ValidaValorMonetarioDigitacao(e, txtValorComissao.Text)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub chkComissaoPorSetor_CheckedChanged(sender As Object, e As EventArgs) Handles chkComissaoPorSetor.CheckedChanged
        StatusComissaoPorSetor()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        ValidaCamposGravacao()
    End Sub

    Private Sub btnAdicionaComissao_Click(sender As Object, e As EventArgs) Handles btnAdicionaComissao.Click
        AdicionaComissaoGrid()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        ExcluirComissaoGrid()
    End Sub

    Private Sub btnSalvarComissionamento_Click(sender As Object, e As EventArgs) Handles btnSalvarComissionamento.Click
        ValidaComissaoGrid()
    End Sub

    ''' <summary>
    ''' Enter in the percentage box adds the entry, same as the add button.
    ''' </summary>
    Private Sub txtValorComissao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorComissao.KeyDown
        If e.KeyCode = Keys.Enter Then
            AdicionaComissaoGrid()
        End If
    End Sub

    ''' <summary>
    ''' The Delete key on the grid runs the same confirmed deletion as the delete button.
    ''' </summary>
    Private Sub grdControlComissionamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlComissionamento.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirComissaoGrid()
        End If
    End Sub

    Private Sub chkCobrarServico_CheckedChanged(sender As Object, e As EventArgs) Handles chkCobrarServico.CheckedChanged
        ValidaServico()
    End Sub

    Private Sub txtLimitePendura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLimitePendura.KeyPress
        e.KeyChar = UtilitariosDll.ValidaValorMonetarioDigitacao(e, txtLimitePendura.Text)
    End Sub

    Private Sub chkImprimirReciboPagamento_CheckedChanged(sender As Object, e As EventArgs) Handles chkImprimirReciboPagamento.CheckedChanged
        ValidacaoCampoRecibo()
    End Sub

    Private Sub chkReciboResumoVenda_CheckedChanged(sender As Object, e As EventArgs) Handles chkReciboResumoVenda.CheckedChanged
        OcultaCamposRecibo()
    End Sub

    Private Sub chkImprimirComprovanteTransferencia_CheckedChanged(sender As Object, e As EventArgs) Handles chkImprimirComprovanteTransferencia.CheckedChanged
        DesabilitaTransferenciaProducao()
    End Sub

#End Region

End Class
