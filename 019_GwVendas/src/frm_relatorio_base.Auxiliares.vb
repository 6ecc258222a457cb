' Provides the report form's toolbar actions, the helpers that build its printed text, and its
' grid event handlers. Most actions read the first selected row of grdViewRelatorio and pass its
' fields to vendasFuncoes; after a successful ticket payment, MontagemGrid rebuilds the grid.
' Which branch runs depends on shared form state: cboSelecaoRelatorio.Text,
' cboModeloImpressao.Text, relatorioSelecionado and opcaoAcessoFormulario. Child dialogs are
' created on first use, kept in form fields and reused. Most members catch exceptions and pass
' them to GravaErroGeral, so a function that fails returns Nothing instead of throwing to its
' caller.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports TorvaBex
Imports CytaRio
Imports GwOffice.EnumGw

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the SMS listing only when the report grid has rows. The dialog is created once and
    ''' kept in form_sms_listagem, so later calls show the same instance again.
    ''' </summary>
    Public Sub EnviaSms()
        Try
            If grdViewRelatorio.RowCount > 0 Then
                If IsNothing(form_sms_listagem) Then
                    form_sms_listagem = New frm_sms_listagem
                End If

                form_sms_listagem.ShowDialog()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns silently when the configuration flag is off or the attendant code is zero or
    ''' negative. Otherwise it hands the code to the cached dialog and shows it modally. The
    ''' commission report is regenerated only after the dialog closes, so any change made there
    ''' appears in the grid.
    ''' </summary>
    Public Sub DivisaoComissao(codigoAtendente As Long)
        Try
            If configuracao.Geral.PedirBelnonexFechamentoConta = False Then
                ' Exit Try jumps past End Try, and nothing follows it, so the method ends here.
                Exit Try
            End If

            If codigoAtendente <= 0 Then
                Exit Try
            End If

            If IsNothing(formDivisaoComissao) Then
                formDivisaoComissao = New frm_divisao_comissao
            End If

            formDivisaoComissao.codigoAtendente = codigoAtendente
            formDivisaoComissao.ShowDialog()

            GerarRelatorioComissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' For account closing, the commission report is regenerated only when the status combo holds
    ''' text; an empty status leaves the grid as it is.
    ''' </summary>
    Public Sub StatusObj()
        Try
            Select Case relatorioSelecionado
                Case DescricaoPerfilEnum.FechamentoConta
                    If String.IsNullOrEmpty(cboStatus.Text) Then
                        Exit Sub
                    End If

                    GerarRelatorioComissoes()
                Case DescricaoPerfilEnum.OutrasDespesas
                    If cboSelecaoRelatorio.Text = "" Then
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' "SubGrupo" groups the sold-products grid by its subgrupo column as the first level and
    ''' expands it. "Listagem" removes all grouping and hides that column when it exists. Any other
    ''' model text changes nothing.
    ''' </summary>
    Public Sub EventoModeloImpressao()
        Try
            If cboModeloImpressao.Text = "SubGrupo" _
                Or cboModeloImpressao.Text = "Listagem" Then
                If cboModeloImpressao.Text = "SubGrupo" Then
                    grdViewProdutosVendidos.Columns("subgrupo").GroupIndex = 0
                    grdViewProdutosVendidos.ExpandGroupLevel(0)
                Else
                    grdViewProdutosVendidos.ClearGrouping()
                    If Not IsNothing(grdViewProdutosVendidos.Columns("subgrupo")) Then
                        grdViewProdutosVendidos.Columns("subgrupo").Visible = False
                    End If
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first selected row is used, even when several are selected. Its plate/ticket and
    ''' order number go to vendasFuncoes.SolicitarManobrista, and the Boolean it returns picks the
    ''' success or error message. With no selection, nothing happens.
    ''' </summary>
    Public Sub SolicitarManobrista()
        Try
            Dim linhasSelecionadas = grdViewRelatorio.GetSelectedRows()
            Dim linhaRelatorio As DataRow
            Dim codigoVenda As Integer = 0
            Dim tbRealizadas As New DataTable

            If linhasSelecionadas.Length > 0 Then
                linhaRelatorio = grdViewRelatorio.GetDataRow(linhasSelecionadas(0))
                If vendasFuncoes.SolicitarManobrista(linhaRelatorio("ticket_placa"), linhaRelatorio("numero_pedido")) Then
                    MessageBox.Show("Solicitação concluída com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Não foi possível concluir a solicitação!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Pays the ticket of the first selected row. It rejects rows already marked received and maps
    ''' the row's module text. It then loads the realised sales and pays only if a non-deleted line
    ''' with the same plate exists, and rebuilds the grid after success.
    ''' </summary>
    Public Sub PagamentoTicket()
        Try
            Dim linhasSelecionadas = grdViewRelatorio.GetSelectedRows()
            Dim linhaRelatorio As DataRow
            Dim codigoVenda As Integer = 0
            Dim tbRealizadas As New DataTable

            If linhasSelecionadas.Length > 0 Then
                linhaRelatorio = grdViewRelatorio.GetDataRow(linhasSelecionadas(0))
                ' The comparison is exact: only the text "SIM" counts as already paid.
                If linhaRelatorio("recebido") = "SIM" Then
                    MessageBox.Show("Ticket já pago!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Only BALCAO, MESA and CARTAO are accepted. Any other value throws, and the Catch
                ' below logs it, so no payment is attempted.
                Select Case linhaRelatorio("modulo")
                    Case "BALCAO"
                        vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Balcao
                    Case "MESA"
                        vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Mesa
                    Case "CARTAO"
                        vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Cartao
                    Case Else
                        Throw New Exception("Modulo não identificado!")
                End Select

                ' The module, order number and table/card are set on LancamentoDados here, before
                ' the listing load below; keep that order.
                vendasFuncoes.LancamentoDados.NumeroPedido = linhaRelatorio("numero_pedido")
                vendasFuncoes.LancamentoDados.MesaCartao = linhaRelatorio("mesa_cartao")

                ' An empty result ends the method with a "not found or not received" message
                ' before the ticket filter runs.
                tbRealizadas = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                If tbRealizadas.Rows.Count <= 0 Then
                    MessageBox.Show("Ticket não encontrado ou não recebido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' DataTable.Select takes the filter as text, with the plate placed inside single
                ' quotes. For plate ABC1234 it reads estacionamento_ticket_placa='ABC1234' AND
                ' excluido=0, so deleted lines never match.
                Dim linha = tbRealizadas.Select("estacionamento_ticket_placa='" & linhaRelatorio("ticket_placa") & "' AND excluido=0")
                ' When no line matches, the method ends with no message shown.
                If linha.Length > 0 Then
                    ' Payment uses the report row's id and order number. On failure the grid is
                    ' not rebuilt; on success MontagemGrid runs before the confirmation.
                    If Not vendasFuncoes.PagamentoTicket(linhaRelatorio("id"), linhaRelatorio("numero_pedido")) Then
                        MessageBox.Show("Não foi possível realizar o pagamento do ticket: '" & linhaRelatorio("ticket_placa") & "'!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    MontagemGrid()
                    MessageBox.Show("Pagamento concluído!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Nenhum ticket seleionado!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a tagged text header in this order: the title in &lt;e&gt;, optional filter lines in
    ''' &lt;n&gt;, print date, operator, company name, and a closing &lt;/linha_dupla&gt;. On an
    ''' exception it logs the error and returns Nothing.
    ''' </summary>
    Public Function GeraCabecalhoRelatorio(titulo As String, Optional exibirFiltro As Boolean = False) As String
        Try
            Dim cabecalho As String = ""

            ' Called before utilitarios.DataHoraServidor is read for the print-date line further
            ' down.
            utilitarios.ObterDataHoraServidor(False)

            cabecalho = "<e>" & titulo & "</e>" & vbNewLine

            If exibirFiltro Then
                cabecalho = cabecalho & "<n>" & cboSelecaoRelatorio.Text & "</n>" & vbNewLine
                ' With hours enabled, each date line adds the time editor's value after a space;
                ' otherwise only the date is printed.
                If chkHabilitaHora.Checked Then
                    cabecalho += "<n>Data Inicial: " & dtpDataInicial.EditValue & " " & tseHoraInicial.EditValue.ToString & "</n>" & vbNewLine
                    cabecalho += "<n>Data Final: " & dtpDataFinal.EditValue & " " & tseHoraFinal.EditValue.ToString & "</n>" & vbNewLine
                Else
                    cabecalho += "<n>Data Inicial: " & dtpDataInicial.EditValue & "</n>" & vbNewLine
                    cabecalho += "<n>Data Final: " & dtpDataFinal.EditValue & "</n>" & vbNewLine
                End If
                ' Both conditions must hold: a checked option whose layout item is hidden is not
                ' printed.
                If lciSomenteVendaComClienteVinculado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always And chkSomenteVendaComClienteVinculado.Checked Then
                    cabecalho = cabecalho & "<n>Somente cliente vinculado</n>" & vbNewLine
                End If


            End If

            cabecalho = cabecalho & "Data Impressão: " & utilitarios.DataHoraServidor & vbNewLine
            cabecalho = cabecalho & "Operador: " & vendasFuncoes.Abertura.NomeCompletoGerente & vbNewLine
            ' Mid keeps at most the first 38 characters of the trade name; shorter names pass
            ' unchanged.
            cabecalho = cabecalho & "Empresa: " & Mid(licenca.Cliente(0).DadosFiscais.Fantasia, 1, 38) & vbNewLine
            cabecalho = cabecalho & "</linha_dupla>" & vbNewLine

            Return cabecalho
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Turns one grid cell into fixed-width text for column printouts. It truncates the value to
    ''' midMaximo characters, then pads it with spaces up to tamanhoCampo. Row handles without a
    ''' DataRow, such as group rows, return Nothing.
    ''' </summary>
    Public Function RetornaValorColunaFormatado(nomeColunaBd As String, tamanhoCampo As Integer, midMaximo As Integer, gridView As GridView, indiceLinha As Integer, Optional CampoMoeda As Boolean = False, Optional invertePosicaoEspaco As Boolean = False, Optional CampoData As Boolean = False) As String
        Try
            Dim TextoFormatado As String
            Dim linha As Integer = 0

            If IsNothing(gridView.GetDataRow(indiceLinha)) Then
                Return Nothing
            End If

            Dim valorColuna As String

            ' When both sizes are zero, the value is returned unpadded: currency-formatted if
            ' CampoMoeda is set, otherwise as plain ToString.
            If tamanhoCampo = 0 And midMaximo = 0 Then
                If CampoMoeda Then
                    valorColuna = utilitarios.FormataMoedaBrasil(gridView.GetRowCellValue(indiceLinha, nomeColunaBd), True, 2)
                    TextoFormatado = valorColuna
                    Return TextoFormatado
                Else
                    valorColuna = gridView.GetRowCellValue(indiceLinha, nomeColunaBd).ToString
                    TextoFormatado = valorColuna
                    Return TextoFormatado
                End If
            End If

            ' Currency is right-aligned by default, with spaces added on the left. If the
            ' formatted text is 8 characters long and tamanhoCampo is 10, two spaces come first.
            ' invertePosicaoEspaco moves the padding to the right.
            If CampoMoeda Then
                valorColuna = Mid$(utilitarios.FormataMoedaBrasil(gridView.GetRowCellValue(indiceLinha, nomeColunaBd), True, 2), 1, midMaximo)
                ' If the truncated text is longer than tamanhoCampo, linha goes negative and Space
                ' throws, so the call logs an error and returns Nothing. Keep midMaximo no greater
                ' than tamanhoCampo.
                linha = tamanhoCampo - Len(Mid$(valorColuna, 1, midMaximo))
                TextoFormatado = Space(linha) + valorColuna
                If invertePosicaoEspaco Then
                    TextoFormatado = valorColuna + Space(linha)
                End If

                Return TextoFormatado
            End If

            ' Dates go through CDate and CStr, so the text follows the current culture's date
            ' format. Unlike currency, dates are left-aligned by default.
            If CampoData Then
                valorColuna = Mid$(CStr(CDate(gridView.GetRowCellValue(indiceLinha, nomeColunaBd))), 1, midMaximo)
                linha = tamanhoCampo - Len(Mid$(valorColuna, 1, midMaximo))
                TextoFormatado = valorColuna + Space(linha)
                If invertePosicaoEspaco Then
                    TextoFormatado = Space(linha) + valorColuna
                End If

                Return TextoFormatado
            End If

            ' Other values are left-aligned. For example, "Coca" with midMaximo 5 and tamanhoCampo
            ' 6 becomes "Coca" followed by two spaces.
            valorColuna = Mid$(gridView.GetRowCellValue(indiceLinha, nomeColunaBd).ToString, 1, midMaximo)
            linha = tamanhoCampo - Len(Mid$(valorColuna, 1, midMaximo))
            TextoFormatado = valorColuna + Space(linha)
            If invertePosicaoEspaco Then
                TextoFormatado = Space(linha) + valorColuna
            End If

            Return TextoFormatado
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Climbs from a data row to its group rows. With two grouping levels, the parent is the
    ''' subgroup and its parent is the group; with one level, only the group name is filled. Callers
    ''' read the five dictionary keys by name, so the key texts must stay as written.
    ''' </summary>
    Public Function ObterGrupoESubgrupoNaGrid(gridView As GridView, indiceLinha As Integer) As Dictionary(Of String, Object)
        Try
            Dim handleGrupo As Integer = 0
            Dim handleSubgrupo As Integer = 0
            Dim nomeGrupo As String = ""
            Dim nomeSubgrupo As String = ""
            Dim nivelGrupo As Integer = 0

            Dim dadosRetorno As New Dictionary(Of String, Object)

            ' For an ungrouped row, the parent is not a group row, so both names stay empty and
            ' both handles stay 0.
            handleSubgrupo = gridView.GetParentRowHandle(indiceLinha)

            If gridView.IsGroupRow(handleSubgrupo) Then

                nivelGrupo = gridView.GetRowLevel(handleSubgrupo)

                If nivelGrupo = 1 Then
                    handleGrupo = gridView.GetParentRowHandle(handleSubgrupo)

                    If gridView.IsGroupRow(handleGrupo) Then
                        nomeGrupo = gridView.GetGroupRowValue(handleGrupo)
                        nomeSubgrupo = gridView.GetGroupRowValue(handleSubgrupo)
                    End If
                ElseIf nivelGrupo = 0 Then
                    If gridView.IsGroupRow(handleSubgrupo) Then
                        nomeGrupo = gridView.GetGroupRowValue(handleSubgrupo)
                    End If
                End If
            End If
            ' In the monthly listing, the group name always comes from the row's mesTextoSistema
            ' cell, whatever the grouping found.
            If cboSelecaoRelatorio.Text = "Mês Listagem" Then
                nomeGrupo = gridView.GetRowCellValue(indiceLinha, "mesTextoSistema").ToString
            End If
            dadosRetorno.Add("NomeGrupo", nomeGrupo)
            dadosRetorno.Add("NomeSubgrupo", nomeSubgrupo)
            dadosRetorno.Add("NivelGrupo", nivelGrupo)
            dadosRetorno.Add("HandleGrupo", handleGrupo)
            dadosRetorno.Add("HandleSubgrupo", handleSubgrupo)

            Return dadosRetorno
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' NovoFormLoad runs only while the form is visible.
    ''' </summary>
    Private Sub frm_relatorio_base_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_relatorio_base_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    ''' <summary>
    ''' Dispatches by the tile's Tag text, so each Tag must match one Case string exactly; an
    ''' unmatched Tag does nothing. Errors here are shown in a message box, not logged.
    ''' </summary>
    Private Sub eventoMenuTile(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            Dim botao As DevExpress.XtraEditors.TileItem = DirectCast(sender, DevExpress.XtraEditors.TileItem)

            Select Case e.Item.Tag
                Case "SMS"
                    EnviaSms()
                Case "REIMPRIMIR CUPOM"
                    ReimprimirCupomFiscal()
                Case "NOVO"
                    NovoRelatorio(True)
                Case "VOLTAR"
                    ' From system opening or from a cash register opened by keyboard, the form
                    ' closes. With an open register, it restores the sales form's fields and
                    ' reopens the touch menu without closing this form. Other access options do
                    ' nothing.
                    Select Case opcaoAcessoFormulario
                        Case OpcaoAberturaMenuEnum.ABERTURA_SISTEMA, OpcaoAberturaMenuEnum.CAIXA_ABERTO_TECLADO
                            Fechar()
                        Case OpcaoAberturaMenuEnum.CAIXA_ABERTO
                            funcoesLocais.OcultaCamposFormVendas(False)
                            form_mesa_cartao_balcao_touch.AbreMenuElevado()
                    End Select
                Case "GERAR"
                    MontagemGrid()
                Case "IMPRESSAO 80COL"
                    Impressao80Col()
                Case "IMPRESSAO 40COL"
                    Impressao40Col()
                Case "MANOBRISTA"
                    SolicitarManobrista()
                    ' Focus is returned to this form after the action's message boxes close.
                    utilitarios.FocaFormulario(Me)
                Case "PAGAMENTO TICKET"
                    PagamentoTicket()
                    utilitarios.FocaFormulario(Me)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Changing the report first resets the form, then hides filters that do not apply, and then
    ''' loads the product data, in that order.
    ''' </summary>
    Private Sub cboSelecaoRelatorio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSelecaoRelatorio.SelectedIndexChanged
        NovoRelatorio(False)
        OcultaCamposFiltroRelatorio()
        CarregaRelatorioProdutos()
    End Sub

    Private Sub chkHabilitaHora_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitaHora.CheckedChanged
        DesabilitaCamposHora(chkHabilitaHora.Checked)
    End Sub

    ''' <summary>
    ''' Builds the grid's preview line for listings that carry a reason. Discount and deleted
    ''' listings add order, people, module and period fields read from the row. The whole text is
    ''' built before it is assigned, so if any lookup throws, the default preview text stays.
    ''' </summary>
    Private Sub grdViewRelatorio_CalcPreviewText(sender As Object, e As CalcPreviewTextEventArgs) Handles grdViewRelatorio.CalcPreviewText
        Try
            Dim grdViewModalidades As GridView
            grdViewModalidades = DirectCast(sender, GridView)
            If grdViewModalidades Is Nothing Then
                Return
            End If
            Select Case cboSelecaoRelatorio.Text
                Case "Pagamentos Listagem", "Retiradas Listagem"
                    e.PreviewText = "Motivo: " & e.PreviewText
                Case "Descontos Listagem", "Descontos Por Grupo e SubGrupo Listagem", "Descontos Por Grupo de Descontos Listagem"
                    e.PreviewText = "Motivo: " & e.PreviewText & vbCrLf & "Data Pedido: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "datahora_pedido").ToString() & " Data Desconto: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "desconto_datahora").ToString() & " Nº Pedido: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "numero_pedido").ToString() & vbCrLf & "Atendente: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "nome_atendente").ToString() & vbCrLf & "Operador: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "desconto_nome_operador").ToString() & vbCrLf & "Gerente: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "desconto_nome_gerente").ToString() & vbCrLf & "Módulo: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "modulo").ToString() & " Período: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "periodo").ToString() & " Grupo: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "desconto_grupo").ToString()
                Case "Excluídos Listagem", "Excluídos Por Grupo e SubGrupo Listagem", "Excluídos Por Módulo Listagem", "Excluídos Por Período Listagem", "Desistência de Balcão Listagem", "Desistência de Balcão Grupo e SubGrupo Listagem"
                    e.PreviewText = "Motivo: " & e.PreviewText & vbCrLf & "Data Pedido: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "datahora_pedido").ToString() & " Data Excluído: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "datahora_exclusao").ToString() & " Nº Pedido: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "numero_pedido").ToString() & vbCrLf & "Atendente: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "nome_atendente").ToString() & vbCrLf & "Operador: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "nome_operador").ToString() & vbCrLf & "Gerente: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "nome_gerente").ToString() & vbCrLf & "Módulo: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "modulo").ToString() & " Período: " & grdViewRelatorio.GetRowCellValue(e.RowHandle, "periodo").ToString()
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' While the criterion field is numeric, only digits and backspace are accepted.
    ''' </summary>
    Private Sub txtCriterioPesquisa_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtCriterioPesquisa.KeyPress
        If campoTextCriterioPesquisaEhNumerico Then
            utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
        End If
    End Sub

    ''' <summary>
    ''' All cell styling is delegated to PintarCelulas with the same sender and arguments.
    ''' </summary>
    Private Sub grdViewRelatorio_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewRelatorio.RowCellStyle
        PintarCelulas(sender, e)
    End Sub
End Class
