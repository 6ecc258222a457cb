' Lets the operator enter parking tickets or plates for an order, has the valet component price
' each one, and collects the priced tickets in a local table that the grid shows until they are
' received. NovoForm builds the grid, loads the tickets already stored for the orders in
' numeroPedido, resets the inputs and labels, and drops any pending tickets. CalcularTicket copies
' the inputs into estacionamento.valet, calls CalcularPagamento, and merges the results into
' dtTicket through CarregarGrid(True). Receber copies dtTicket into the public tickets list and
' hides the form. Fechar with its default arguments empties that list instead.
Imports GwValetDLL
Imports GwValetDLL.Models
Imports GwOffice.Models
Imports CytaRio
Public Class frm_estacionamento

    ''' <summary>
    ''' Does two jobs: its valet property carries the customer and ticket fields for the next
    ''' calculation and the Id of the selected row, and its methods load agreements, load tickets
    ''' and price tickets.
    ''' </summary>
    Public estacionamento As New cls_valet
    ''' <summary>
    ''' Order numbers passed to CarregarTicket. CarregarLabel sorts this list in place.
    ''' </summary>
    Public numeroPedido As New List(Of Integer)
    ''' <summary>
    ''' Shown in lblMesaCartao joined by commas; for example {3, 7} is shown as "3,7".
    ''' </summary>
    Public mesaCartao As New List(Of Integer)
    ''' <summary>
    ''' Pending tickets gathered over several CalcularTicket calls. Receber reads it and
    ''' DeletaTicket removes rows from it. Rows loaded by CarregarTicket never enter this table.
    ''' </summary>
    Dim dtTicket As New DataTable
    ''' <summary>
    ''' Result of the last CalcularPagamento call. CarregarGrid(True) merges it into dtTicket.
    ''' </summary>
    Private _estacionamento As List(Of gw_estacionamento)
    ''' <summary>
    ''' Filled only by Receber. Fechar clears it unless called with anularTicket set to False.
    ''' </summary>
    Public tickets As List(Of gw_estacionamento) = New List(Of gw_estacionamento)
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' NovoForm runs here and again in the Load handler, so the setup runs twice the first time the
    ''' form is shown.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        NovoForm()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Order matters. Columns must exist before data is bound. Novo blanks the name and CPF/CNPJ
    ''' boxes, and CarregarLabel then refills them from valet. CarregarLabel also creates
    ''' configuracao when it is missing and sets the vehicle checkbox for the configured mode.
    ''' Fechar only hides the form, so clearing dtTicket and _estacionamento here throws away
    ''' pending tickets left from an earlier use.
    ''' </summary>
    Public Sub NovoForm()

        Try

            Me.CriarGrid()
            Me.CarregarGrid()
            Me.Novo()
            CarregarLabel()
            dtTicket.Clear()
            If Not IsNothing(_estacionamento) Then _estacionamento.Clear()
            CarregarConvenios()

        Catch ex As Exception

            ' Errors are handed to GravaErroGeral here and in the other methods instead of being
            ' raised to the caller.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)

        End Try

    End Sub
    ''' <summary>
    ''' Fills the combo from the "nome" column of the agreements table. A leading blank entry lets
    ''' the operator choose no agreement. When there are no agreements the layout item is hidden,
    ''' and chkChamaVeiculo_KeyDown reads that visibility to decide where focus goes next.
    ''' </summary>
    Public Sub CarregarConvenios()
        Try
            Me.cboConvenios.Properties.Items.Clear()
            Dim dt As New DataTable
            dt = Me.estacionamento.CarregarConvenio
            If dt.Rows.Count > 0 Then
                lciConvenios.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                cboConvenios.Properties.Items.Add("")
                For iLinha = 0 To dt.Rows.Count - 1
                    cboConvenios.Properties.Items.Add(dt.Rows(iLinha)("nome"))
                Next
                cboConvenios.Text = ""
            Else
                lciConvenios.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)
        End Try

    End Sub
    ''' <summary>
    ''' Resets the entry boxes and the summary labels, which use a decimal comma. Setting valet.Id
    ''' to 0 and disabling the delete button means no row counts as selected until
    ''' CarregarInformacoesTicket loads one.
    ''' </summary>
    Public Sub Novo()

        Try

            txtEmail.Text = ""
            txtNomeCliente.Text = ""
            txtTicketPlaca.Text = ""
            txtCpfCnpj.Text = ""

            lblDesconto.Text = "0,00"
            lblPermanencia.Text = "0"
            lblTicketPlaca.Text = "0"
            lblTotal.Text = "0,00"
            lblSubtotal.Text = "0,00"
            cboConvenios.Text = ""

            ' Checked only in "SEMPRE SOLICITAR" mode. The Nothing check is needed because, inside
            ' NovoForm, Novo runs before CarregarLabel creates configuracao.
            chkChamaVeiculo.Checked = Not IsNothing(configuracao) AndAlso configuracao.Geral.EstacionamentoSolicitarVeiculo = "SEMPRE SOLICITAR"
            estacionamento.valet.Id = 0

            btExcluir.Enabled = False

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)
        End Try

    End Sub
    ''' <summary>
    ''' Adds three columns. Only the first call sets limparGrid, so it resets the grid and the other
    ''' two calls append. The value column sums into the footer as currency with two decimals. The
    ''' field names must match the columns returned by CarregarTicket and by converting
    ''' gw_estacionamento objects.
    ''' </summary>
    Public Sub CriarGrid()
        Try

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlTickets,
                                            .grdView = grdViewTickets,
                                            .captionDaColuna = "Ticket ou Placa",
                                            .nomeCampoTabela = "ticket_placa",
                                            .limparGrid = True,
                                            .exibirCampoAgrupamento = False,
                                            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.[True],
                                            .exibirRodape = True,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                .tamanhoFonte = 14
                                            }
                                            })

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlTickets,
                                            .grdView = grdViewTickets,
                                            .captionDaColuna = "Valor",
                                            .nomeCampoTabela = "valor_total",
                                            .limparGrid = False,
                                            .habilitaSomaDaColuna = True,
                                            .formatacaoDoCampo = "{0:c2}",
                                            .exibirCampoAgrupamento = False,
                                            .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.[True],
                                            .exibirRodape = True,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                .tamanhoFonte = 14
                                            }
                                            })
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid() With {.grdControl = grdControlTickets,
                                            .grdView = grdViewTickets,
                                            .captionDaColuna = "Entrada",
                                            .nomeCampoTabela = "datahora_entrada",
                                            .limparGrid = False,
                                            .exibirCampoAgrupamento = False,
                                            .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.[True],
                                            .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                .tamanhoFonte = 14
                                            }
                                            })

            grdViewTickets.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)

        End Try
    End Sub
    Public Sub CarregarLabel()

        Try
            Dim mesaCartaoStr As String = ""
            numeroPedido.Sort()

            txtCpfCnpj.Text = estacionamento.valet.CpfCnpj
            txtNomeCliente.Text = estacionamento.valet.NomeCompletoCliente

            ' Builds the configuration once, with ObterConfiguracao(0), and reuses it afterwards.
            If IsNothing(configuracao) Then
                configuracao = New MireVel.Configuracao.Funcoes
                configuracao.ObterConfiguracao(0)
            End If
            ' "NAO SOLICITAR" hides the option and unchecks it, "SEMPRE SOLICITAR" shows it
            ' checked, and "OPCIONAL" shows it unchecked. Any other value leaves the option as it
            ' was.
            Select Case configuracao.Geral.EstacionamentoSolicitarVeiculo
                Case "NAO SOLICITAR"
                    lciSolicitarVeiculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    chkChamaVeiculo.Checked = False
                Case "SEMPRE SOLICITAR"
                    lciSolicitarVeiculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    chkChamaVeiculo.Checked = True
                Case "OPCIONAL"
                    lciSolicitarVeiculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    chkChamaVeiculo.Checked = False
            End Select


            ' PDV and Comanda show both the order number and the card or table list, labelled
            ' "Cartão" or "Mesa". Balcão and Delivery hide the card/table item and reuse the order
            ' item's caption for the module name, with an empty value.
            Select Case estacionamento.valet.Modulo
                Case GwValetModel.ModuloSistema.GwPdv,
                    GwValetModel.ModuloSistema.GwComanda
                    lciMesaCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciNumeroPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' A non-positive order number is shown as 0; for example, -5 gives "0".
                    lblNumeroPedido.Text = IIf(estacionamento.valet.NumeroPedido <= 0, 0, estacionamento.valet.NumeroPedido)
                    For Each item In mesaCartao
                        ' A comma is added only after the first item, so there is no leading
                        ' separator.
                        mesaCartaoStr &= IIf(String.IsNullOrEmpty(mesaCartaoStr), item.ToString, "," & item.ToString)
                    Next
                    lblMesaCartao.Text = mesaCartaoStr
                    Select Case estacionamento.valet.Modulo
                        Case GwValetModel.ModuloSistema.GwPdv
                            lciMesaCartao.Text = "Cartão"
                        Case GwValetModel.ModuloSistema.GwComanda
                            lciMesaCartao.Text = "Mesa"
                    End Select
                Case GwValetModel.ModuloSistema.GwBalcao
                    lciMesaCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciNumeroPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lblMesaCartao.Text = 0
                    lciNumeroPedido.Text = "Balcão"
                    lblNumeroPedido.Text = ""
                Case GwValetModel.ModuloSistema.GwDelivery
                    lciMesaCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciNumeroPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lblMesaCartao.Text = 0
                    lciNumeroPedido.Text = "Delivery"
                    lblNumeroPedido.Text = ""
            End Select

            txtTicketPlaca.Select()


        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)

        End Try

    End Sub
    ''' <summary>
    ''' Has two modes. By default it shows the stored tickets for the orders in numeroPedido, bound
    ''' directly and kept apart from dtTicket. With novoLancamento set, it converts _estacionamento
    ''' to a table and merges it into dtTicket, then shows only dtTicket. Each call adds more rows
    ''' to it.
    ''' </summary>
    Public Sub CarregarGrid(Optional novoLancamento As Boolean = False)
        Try
            Me.grdControlTickets.DataSource = Nothing
            Dim dt As New DataTable
            If Not novoLancamento Then
                dt.Clear()
                dt = Me.estacionamento.CarregarTicket(0, 0, Me.numeroPedido, 0, "")
                Me.grdControlTickets.DataSource = dt

            Else
                dt.Clear()
                If Not IsNothing(_estacionamento) Then
                    ' While dtTicket is still empty and has no columns, Merge also copies the
                    ' column schema from the converted table.
                    dt.Merge(utilitarios.ConvertListObjectToDataTable(_estacionamento))
                    dtTicket.Merge(dt)
                End If

                Me.grdControlTickets.DataSource = dtTicket

            End If
            funcoesLocais.FocaFormulario(Me)
            Me.txtTicketPlaca.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)
        End Try


    End Sub
    ''' <summary>
    ''' Runs only when Validar passes. The form is disabled during processing and is enabled again
    ''' on every path, including the Catch block.
    ''' </summary>
    Public Sub CalcularTicket()
        Try
            Dim ocorreu As Boolean = False
            Dim erros As String = ""

            If Not Validar() Then Exit Sub

            Me.Enabled = False
            funcoesLocais.BarraStatus(Me, 1, 2, "Aguarde, estamos processando o ticket!")

            estacionamento.valet.TicketPlaca = txtTicketPlaca.Text
            estacionamento.valet.CpfCnpj = txtCpfCnpj.Text
            estacionamento.valet.EmailCliente = txtEmail.Text
            estacionamento.valet.NomeCompletoCliente = txtNomeCliente.Text
            estacionamento.valet.NomeConvenio = cboConvenios.Text
            ' If this returns an empty list, the next line throws. The Catch block then enables
            ' the form, closes the status bar and logs the error.
            _estacionamento = Me.estacionamento.CalcularPagamento()

            ' Only the first entry receives the vehicle request flag: 1 when the box is checked, 0
            ' otherwise.
            _estacionamento(0).solicitar_veiculo = IIf(chkChamaVeiculo.Checked, 1, 0)

            ' The loop runs backwards so RemoveAt never shifts an entry that has not been checked
            ' yet. For example, with three entries, removing index 2 leaves indexes 0 and 1 where
            ' they were.
            For i = _estacionamento.Count - 1 To 0 Step -1
                Dim estacionamentoItem As gw_estacionamento = _estacionamento(i)
                If estacionamentoItem.calculado = 0 Then
                    ocorreu = True
                    erros = vbNewLine & "Ocorrência: " & estacionamentoItem.json & "!"
                    _estacionamento.RemoveAt(i)

                End If
            Next

            funcoesLocais.BarraFechar()

            ' Results reach dtTicket only when no entry failed. On a mixed result the valid
            ' entries stay in _estacionamento and are replaced on the next call, so none of them
            ' are listed.
            If Not ocorreu Then
                CarregarGrid(True)
                Me.Enabled = True
                Novo()
            Else
                Me.Enabled = True
                MessageBox.Show("Não foi possível processar o ticket! " & erros, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTicketPlaca.Focus()
            End If
            Me.Enabled = True
            funcoesLocais.FocaFormulario(Me)

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.FocaFormulario(Me)
            funcoesLocais.BarraFechar()
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the focused grid row, whichever table is bound. Novo runs first to clear old values,
    ''' and the row then supplies the Id and the labels. The row must contain the id, desconto,
    ''' permanencia_minutos, valor_total and valor_subtotal columns. A value that CDec cannot
    ''' convert ends in the error log.
    ''' </summary>
    Public Sub CarregarInformacoesTicket()
        Try
            If grdViewTickets.RowCount > 0 Then
                Dim row As DataRow = Me.grdViewTickets.GetFocusedDataRow()
                Dim dt As DataTable = Nothing
                Novo()

                If Not IsNothing(row) Then
                    Me.lblTicketPlaca.Text = row.Item("ticket_placa").ToString
                    estacionamento.valet.Id = row.Item("id").ToString
                    Me.lblDesconto.Text = utilitarios.FormataMoedaBrasil(CDec(row.Item("desconto").ToString), True, 2)
                    Me.lblPermanencia.Text = row.Item("permanencia_minutos").ToString
                    Me.lblTotal.Text = utilitarios.FormataMoedaBrasil(CDec(row.Item("valor_total").ToString), True, 2)
                    Me.lblSubtotal.Text = utilitarios.FormataMoedaBrasil(CDec(row.Item("valor_subtotal").ToString), True, 2)
                    btExcluir.Enabled = True

                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)
        End Try
    End Sub
    ''' <summary>
    ''' Needs a selected row and a Yes answer, and the dialog defaults to No. When the grid shows
    ''' stored tickets, the selected row does not belong to dtTicket, so Remove throws and the inner
    ''' Catch shows the "already posted" message. Novo at the end disables the delete button again.
    ''' </summary>
    Public Sub DeletaTicket()
        Try
            If Me.grdViewTickets.SelectedRowsCount <= 0 Then
                MessageBox.Show("Para deletar é necessário selecionar um ticket. Para selecionar click na um ticket listado do lado direito, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("Você deseja excluir o ticket: " & lblTicketPlaca.Text & "?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Only the first selected row handle is used, so one row is removed even when
                ' several are selected.
                Dim index As Integer = Me.grdViewTickets.GetSelectedRows()(0)
                Dim rowSelecionada As DataRow = Me.grdViewTickets.GetDataRow(index)

                Try
                    dtTicket.Rows.Remove(rowSelecionada)
                Catch ex As Exception
                    MessageBox.Show("Ticket já foi lançada, para excluir este ticket volte para a tela de lançamento!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try

                ' Rebinding switches the grid to the pending tickets, even if it was showing
                ' stored ones before.
                Me.grdControlTickets.DataSource = dtTicket
            End If
            Novo()
        Catch ex As Exception
            Novo()
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)

        End Try
    End Sub
    ''' <summary>
    ''' Needs at least one pending row. Fechar(False) hides the form without clearing the tickets
    ''' list that was just filled.
    ''' </summary>
    Public Sub Receber()
        Try
            If Not dtTicket.Rows.Count > 0 Then
                MessageBox.Show("Não há novos tickets a serem lançados, operação cancelada!", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                Exit Sub
            End If

            tickets = utilitarios.ConvertDataTableToListObject(Of gw_estacionamento)(dtTicket)
            Fechar(False)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)
        End Try
    End Sub
    ''' <summary>
    ''' With the defaults it empties tickets, so closing through the button or Escape hands back no
    ''' tickets. When btnFechar is set and pending rows exist, answering No keeps the form open. The
    ''' form is only hidden, so dtTicket remains until NovoForm runs.
    ''' </summary>
    Public Sub Fechar(Optional anularTicket As Boolean = True, Optional btnFechar As Boolean = False)
        If anularTicket Then
            tickets.Clear()
        End If
        If btnFechar Then
            If dtTicket.Rows.Count > 0 Then
                If MessageBox.Show("Há tickets a serem lançados, deseja realmante cancelar?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
                Me.Hide()
            End If
        End If
        Me.Hide()

    End Sub
    ''' <summary>
    ''' The checks run in this order: empty entry, duplicate entry, then e-mail. With an empty entry
    ''' and pending rows, answering Yes calls Receber and returns False, so no calculation follows.
    ''' </summary>
    Public Function Validar() As Boolean
        Try
            ' This local list hides the form's tickets field inside this function; it holds only
            ' the grid's ticket_placa values.
            Dim tickets As New List(Of String)

            If String.IsNullOrEmpty(txtTicketPlaca.Text) Then
                If dtTicket.Rows.Count > 0 Then
                    If MessageBox.Show("Deseja receber os tickets?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        Receber()
                        Return False
                    End If
                End If
                MessageBox.Show("Ticket ou Placa não informado, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTicketPlaca.Focus()
                Return False
            End If

            If grdViewTickets.RowCount > 0 Then
                Dim count As Integer = grdViewTickets.RowCount - 1
                For x = 0 To count
                    tickets.Add(grdViewTickets.GetRowCellValue(x, "ticket_placa"))
                Next

                For Each id In tickets
                    ' The comparison is ordinal and case-sensitive, so "ABC1234" does not match
                    ' "abc1234".
                    If String.Equals(id, txtTicketPlaca.Text) Then
                        MessageBox.Show("Ticket já calculado e listado!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Novo()
                        Return False
                    End If
                Next
            End If

            ' The e-mail is optional; it is checked only when something was typed.
            If Not String.IsNullOrEmpty(txtEmail.Text) Then
                If Not utilitarios.ValidaEmail(txtEmail.Text) Then
                    MessageBox.Show("Email inválido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtEmail.Focus()
                    Return False
                End If

            End If

            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Pdv, True)
        End Try

    End Function
    Private Sub frm_estacionamento_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoForm()
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar(btnFechar:=True)
    End Sub
    ''' <summary>
    ''' Enter moves through the fields: ticket, vehicle checkbox, agreements (when visible) or name,
    ''' CPF/CNPJ, e-mail, and finally CalcularTicket.
    ''' </summary>
    Private Sub txtTicketPlaca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTicketPlaca.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkChamaVeiculo.Focus()
        End If
    End Sub

    Private Sub txtNomeCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomeCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCpfCnpj.Focus()
        End If
    End Sub

    Private Sub txtCpfCnpj_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCpfCnpj.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Focus()
        End If
    End Sub

    Private Sub txtEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcularTicket()
        End If
    End Sub
    Private Sub btnConsultarTicket_Click(sender As Object, e As EventArgs) Handles btnConsultarTicket.Click
        CalcularTicket()
    End Sub
    Private Sub grdControlTickets_Click(sender As Object, e As EventArgs) Handles grdControlTickets.Click
        CarregarInformacoesTicket()
    End Sub
    ''' <summary>
    ''' Shortcuts: Escape closes with the pending-ticket prompt, F5 calculates, F3 clears the entry,
    ''' F9 receives, and Delete removes the selected ticket.
    ''' </summary>
    Private Sub frm_estacionamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar(btnFechar:=True)
        End If

        If e.KeyCode = Keys.F5 Then
            CalcularTicket()
        End If

        If e.KeyCode = Keys.F3 Then
            Novo()
        End If

        If e.KeyCode = Keys.F9 Then
            Receber()
        End If

        If e.KeyCode = Keys.Delete Then
            DeletaTicket()
        End If

    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Novo()
    End Sub
    Private Sub btExcluir_Click(sender As Object, e As EventArgs) Handles btExcluir.Click
        DeletaTicket()
    End Sub
    Private Sub btnReceber_Click(sender As Object, e As EventArgs) Handles btnReceber.Click
        Receber()
    End Sub

    Private Sub cboConvenios_KeyDown(sender As Object, e As KeyEventArgs) Handles cboConvenios.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNomeCliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The typed character is replaced by whatever SomenteNumeros returns for this key event.
    ''' </summary>
    Private Sub txtCpfCnpj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCpfCnpj.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' The agreement combo gets focus only when CarregarConvenios made it visible; otherwise focus
    ''' skips to the name box.
    ''' </summary>
    Private Sub chkChamaVeiculo_KeyDown(sender As Object, e As KeyEventArgs) Handles chkChamaVeiculo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lciConvenios.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                cboConvenios.Focus()
            Else
                txtNomeCliente.Focus()
            End If

        End If
    End Sub
End Class
