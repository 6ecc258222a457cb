' Windows form for recording cash payments and withdrawals, listing them with running totals, and
' reprinting or deleting them. Loading fills the payment-method combo, loads the existing entries
' and clears the inputs. Saving validates the inputs, asks for confirmation, resolves the method
' id from the combo text, calls vendasFuncoes.PagamentoRetiradaGravacao, reloads the list and
' prints the focused row. Keyboard shortcuts, grid events and buttons all route into these same
' methods. funcoesLocais.Teclado.SetorTeclado is shared with the embedded on-screen keyboard: each
' field's GotFocus sets it so typed keys reach that field.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports GwCadastro
Imports GwContoles
Imports GwEnum
Imports GwUtil
Imports CytaRio
Imports TorvaBex

Public Class frm_pagamento_retirada
    ''' <summary>
    ''' Embedded on-screen keyboard, created once by IncluiTeclado and kept for the life of the
    ''' form.
    ''' </summary>
    Dim formTecla As frm_teclado_alfanumerico

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' Order matters: the keyboard is embedded and the method combo filled before the entries are
    ''' listed and the inputs reset; the operation combo is rebuilt on each call.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            'Inclui Teclado
            IncluiTeclado()

            CarregaFormasCadastro()
            CarregaListagemLancadas()
            NovoLancamento()

            cboOperacao.cbo.Properties.Items.Clear()
            cboOperacao.cbo.Properties.Items.Add("PAGAMENTO")
            cboOperacao.cbo.Properties.Items.Add("RETIRADA")
            ' PAGAMENTO is the default operation; the save maps any other text to RETIRADA.
            cboOperacao.cbo.Text = "PAGAMENTO"


            tituloForm.lblTituloBrancoSuperior.Text = "   Pagamentos/Retiradas"


            txtMotivo.txt.EnterMoveNextControl = True
            cboFormaPagamento.cbo.EnterMoveNextControl = True
            cboOperacao.cbo.EnterMoveNextControl = True

            ' With the text editor disabled the user can only pick listed items, so the combo text
            ' is either empty or one of the loaded entries.
            cboFormaPagamento.cbo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            cboOperacao.cbo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor

            ' TEXTOS A DIREITA

            txtValor.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Far

            'Habilita / Desabilita Teclado(Foco)
            If vendasFuncoes.Abertura.ETelaTouch = False Then
                ' On non-touch screens the keyboard panel is hidden, but the keyboard form is
                ' still created and embedded.
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            'Centraliza
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, EmptySpaceItem1)

            ' Focus starts on the motive, the first field the save validates.
            txtMotivo.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaFormasCadastro()
        Try
            'Carrega Formas Pagamentos
            Dim tableRec As New DataTable

            ' Each item is stored as "descricao|id", e.g. "DINHEIRO|3"; the save splits on "|" to
            ' get the id back.
            cboFormaPagamento.cbo.Properties.Items.Clear()

            'Carrega 
            cadastro.FormasRecebimento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            ' IdLoja must be set from the license's first client before loading, so only that
            ' store's methods for payments and withdrawals are listed.
            tableRec = cadastro.FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.PAGAMENTO_RETIRADA)
            For i = 0 To tableRec.Rows.Count - 1
                cboFormaPagamento.cbo.Properties.Items.Add(tableRec.Rows(i).Item("descricao") & "|" & tableRec.Rows(i).Item("id"))
                ' Only fills the text while it is empty, so the first row returned becomes the
                ' default selection.
                If cboFormaPagamento.cbo.Text = "" Then
                    cboFormaPagamento.cbo.Text = tableRec.Rows(i).Item("descricao") & "|" & tableRec.Rows(i).Item("id")
                End If
            Next
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IncluiTeclado()
        Try
            ' Guards against embedding a second keyboard when NovoFormLoad runs again.
            If IsNothing(formTecla) Then
                formTecla = New frm_teclado_alfanumerico
                funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_MOTIVO
                ' A form must have TopLevel off before it can be added as a child control of the
                ' panel.
                formTecla.TopLevel = False
                pcTeclado.Controls.Clear()
                pcTeclado.Controls.Add(formTecla)
                formTecla.Show()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoLancamento()
        Try
            ' Clears only motive and value; method and operation keep their selection for the next
            ' entry.
            txtMotivo.txt.Text = ""
            txtValor.txt.Text = ""
            txtMotivo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Validates in a fixed order (motive, method, operation, numeric value, positive value), stops
    ''' at the first failure and focuses that field.
    ''' </summary>
    Public Sub GravaPagamentoRetirada()
        Try

            Dim tableAux() As String

            'Recupera o módulo atual
            Dim moduloAux As ModuloSistema = vendasFuncoes.LancamentoDados.Modulo

            'Necessário inserir motivo
            If Trim(txtMotivo.txt.Text) = "" Then
                MsgBox("Necessário informar o motivo!", MsgBoxStyle.Critical, "Cydarel")
                txtMotivo.Focus()
                Exit Sub
            End If

            'Necessário selecionar forma pagamento
            If cboFormaPagamento.cbo.Text = "" Then
                MsgBox("Necessário informar a forma de pagamento,operação cancelada!")
                cboFormaPagamento.Focus()
                Exit Sub
            End If

            'Necessário selecionar tipo pagamento
            If cboOperacao.cbo.Text = "" Then
                MsgBox("Necessário selecionar a opção,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                cboOperacao.Focus()
                Exit Sub
            End If

            'Necessário selecionar valor
            If Not IsNumeric(txtValor.txt.Text) Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If
            ' The value is rewritten in currency format before the positive check; CDbl then reads
            ' the formatted text back, and that formatted text is what gets saved.
            txtValor.txt.Text = utilitarios.FormataMoedaBrasil(CDec(txtValor.txt.Text), True, 2)

            'Valor inválido
            If CDbl(txtValor.txt.Text) <= 0 Then
                MsgBox("Valor inválido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If

            ' Perguntar confirmação
            If MsgBox("Você confirma esta operação?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If

            Try
                'Recupera o tipo forma recebimento
                tableAux = Split(cboFormaPagamento.cbo.Text, "|")

                ' A text without "|" yields one element and no id. "DINHEIRO|3" yields
                ' ("DINHEIRO", "3") and the id "3".
                If tableAux.Length <= 1 Then
                    MsgBox("Não foi possível obter o id da forma de pagamento!", MsgBoxStyle.Critical, "Cydarel")
                    cboFormaPagamento.Focus()
                    Exit Sub
                End If

                'Recupera tipo forma recebimento
                cadastro.FormasRecebimento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                cadastro.FormasRecebimento.IdFormaRecebimento = tableAux(1)

                ' Loads Descricao and Tipo of the chosen method by id; the save call passes both.
                If Not cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.ID) Then
                    MsgBox("Não foi possível selecionar os dados da forma de pagamento!", MsgBoxStyle.Critical, "Cydarel")
                    cboFormaPagamento.Focus()
                    Exit Sub
                End If

                ' The module is switched to ControlePagamentoRetirada only around the save call
                ' and put back right after it, also when PagamentoRetiradaGravacao throws.
                vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.ControlePagamentoRetirada
                Try
                    vendasFuncoes.PagamentoRetiradaGravacao(cadastro.FormasRecebimento.Descricao,
                                                            cadastro.FormasRecebimento.Tipo,
                                                            IIf(cboOperacao.cbo.Text = "PAGAMENTO", PagamentoRetiradaOpcao.PAGAMENTO, PagamentoRetiradaOpcao.RETIRADA),
                                                            txtValor.txt.Text,
                                                            txtMotivo.txt.Text
                     )
                Finally
                    vendasFuncoes.LancamentoDados.Modulo = moduloAux
                End Try

                ' The list is reloaded after the save so the grid and totals include the new
                ' entry.
                CarregaListagemLancadas()

                'Imprimir
                Imprimir()

                txtMotivo.txt.Text = ""
                txtValor.txt.Text = ""
                txtMotivo.Focus()

            Catch ex As Exception
                ' Save and print errors are shown to the user as a message; only failures outside
                ' this block reach the general error log.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaListagemLancadas()
        Try
            Dim tableAux As DataTable
            Dim totalPagamento As Decimal = 0
            Dim totalRetirada As Decimal = 0
            Dim total As Decimal = 0

            ' Rows are totalled by their "setor" column: exactly "PAGAMENTO" counts as a payment,
            ' and any other value counts as a withdrawal.
            tableAux = vendasFuncoes.PagamentoRetiradaListagem()

            For i As Int64 = 0 To tableAux.Rows.Count - 1
                If tableAux.Rows(i).Item("setor") = "PAGAMENTO" Then
                    totalPagamento += CDec(tableAux.Rows(i).Item("valor"))
                Else
                    totalRetirada += CDec(tableAux.Rows(i).Item("valor"))
                End If
            Next

            lblRetiradas.Text = utilitarios.FormataMoedaBrasil(totalRetirada, True, 2)
            lblPagamentos.Text = utilitarios.FormataMoedaBrasil(totalPagamento, True, 2)
            ' The total adds both sums, e.g. payments 100.00 and withdrawals 30.00 give 130.00.
            lblTotal.Text = utilitarios.FormataMoedaBrasil(totalPagamento + totalRetirada, True, 2)

            ' The same table is bound to the grid, so the grid rows and the totals come from one
            ' query.
            grdControlPagamento.DataSource = tableAux


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' The form is only hidden, so this instance, its keyboard and its loaded data survive
        ' until it is shown again.
        Me.Hide()
    End Sub

    Public Sub Imprimir()
        Try
            ' With an empty grid there is nothing to print, and no message is shown.
            If tvPagamento.RowCount <= 0 Then
                Exit Sub
            End If

            'Recupera linha atual
            Dim linhaAtual As DataRow
            linhaAtual = tvPagamento.GetFocusedDataRow()

            If IsNothing(linhaAtual) Then
                Exit Sub
            End If

            Try
                ' Disabling the form blocks input during printing, and the KeyDown handler ignores
                ' shortcuts while it is disabled; both paths re-enable it.
                Me.Enabled = False
                vendasFuncoes.PagamentoRetiradaImprimir(linhaAtual("id").ToString)
                Me.Enabled = True
            Catch ex As Exception
                Me.Enabled = True
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ExcluirPagamentoRetirada()
        Try
            If tvPagamento.RowCount <= 0 Then
                Exit Sub
            End If

            'Recupera linha atual
            Dim linhaAtual As DataRow
            ' Deletes the grid's focused row; callers that act on a specific row must focus it
            ' first.
            linhaAtual = tvPagamento.GetFocusedDataRow()

            If IsNothing(linhaAtual) Then
                Exit Sub
            End If

            Try
                ' Perguntar confirmação
                If MsgBox("Você confirma a exclusão deste registro?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                    Exit Sub
                End If

                'Exclui
                vendasFuncoes.PagamentoRetiradaExclusao(linhaAtual("id").ToString)

                ' Reloading after the delete keeps the totals in step with the remaining rows.
                CarregaListagemLancadas()

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ' ######################################################## FORM EVENTS #############################################################
    Private Sub frm_pagamento_retirada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_pagamento_retirada_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ignores shortcuts while printing has the form disabled.
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F3 Then
            ' F3 - NOVO LANÇAMENTO
            NovoLancamento()
        End If

        If e.KeyCode = Keys.F5 Then
            ' F5 - GRAVAR
            GravaPagamentoRetirada()
        End If

        If e.KeyCode = Keys.Escape Then
            ' ESC - FECHAR
            Fechar()
        End If

        If e.KeyCode = Keys.I AndAlso e.Modifiers = Keys.Control Then
            ' CTRL+I - REIMPRIMIR
            Imprimir()
        End If
    End Sub

    'A cada Show do form
    Private Sub frm_pagamento_retirada_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Novo Lancamento
        If Me.Visible = True Then
            ' Resets motive and value whenever this event runs with the form visible.
            NovoLancamento()
        End If
    End Sub

    ' ######################################################## CONTROLES #############################################################

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        'Grava
        If e.KeyCode = Keys.Enter Then
            ' Enter on the value field saves directly, because the value is the last field in the
            ' entry flow.
            GravaPagamentoRetirada()
        End If
    End Sub

    ' ######################################################## FOCO NO MOTIVO #############################################################
    Private Sub txtMotivo_GotFocus(sender As Object, e As EventArgs) Handles txtMotivo.GotFocus
        'Seta foco teclado
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_MOTIVO
    End Sub
    ' ######################################################## FOCO NA FORMA DE PAGAMENTO #############################################################
    Private Sub cboFormaPagamento_GotFocus(sender As Object, e As EventArgs) Handles cboFormaPagamento.GotFocus
        'Seta foco teclado
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_FORMA_PAGAMENTO
    End Sub

    ' ######################################################## FOCO NO OPERAÇÃO #############################################################
    Private Sub cboOperacao_GotFocus(sender As Object, e As EventArgs) Handles cboOperacao.GotFocus
        'Seta foco teclado
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_OPCAO
    End Sub
    ' ######################################################## FOCO NO VALOR #############################################################
    Private Sub txtValor_GotFocus(sender As Object, e As EventArgs) Handles txtValor.GotFocus
        'Seta foco teclado
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_VALOR
    End Sub
    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' The validator's returned character replaces the typed one, which lets it filter
        ' keystrokes that do not fit a monetary value.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub

    ' ######################################################## MENU #############################################################
    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs)
        'Fecha a tela
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs)
        'Grava
        GravaPagamentoRetirada()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As ItemClickEventArgs)
        Imprimir()
    End Sub

    Private Sub tvPagamento_ContextButtonClick(sender As Object, e As ContextItemClickEventArgs) Handles tvPagamento.ContextButtonClick
        Try
            Dim alerta As String = e.Item.Name

            Select Case alerta
                Case "btnExcluir"
                    ' Focuses the row whose context button was clicked, because
                    ' ExcluirPagamentoRetirada acts on the focused row.
                    tvPagamento.FocusedRowHandle = e.DataItem.RowHandle
                    ExcluirPagamentoRetirada()
                    Exit Select

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Private Sub grdControlPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPagamento.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete on the grid takes the same confirmed delete path as the context button.
            ExcluirPagamentoRetirada()
        End If
    End Sub

    Private Sub btnGravarNew_Click(sender As Object, e As EventArgs) Handles btnGravarNew.Click
        GravaPagamentoRetirada()
    End Sub

    Private Sub btnImprimirNew_Click(sender As Object, e As EventArgs) Handles btnImprimirNew.Click
        Imprimir()
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoLancamento()
    End Sub
End Class
