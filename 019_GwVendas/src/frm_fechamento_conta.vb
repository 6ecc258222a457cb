' Closes the bill of a restaurant table or supermarket card: the operator enters the table or card
' number and, when shown, a seat position, the number of people and an attendant code, then closes
' with or without service. On load, fields are shown or hidden by module and configuration, a
' numeric keypad form is hosted inside pcTeclado, and a table already linked to the current order
' is pre-filled. Enter and Tab in each field move focus along the visible fields and end in
' FechaConta, which validates the input and writes it into the shared
' vendasFuncoes.LancamentoDados. FechaConta then checks and locks the table, saves people and
' service, prints the accumulated bill and records the event. Fechar only hides the form, so the
' same instance is reused for later closings.
Imports DevExpress.XtraLayout.Utils
Imports TorvaBex
Imports MireVel
Imports GwCadastro
Imports GwOffice.EnumGw
Public Class frm_fechamento_conta

    Sub New()
        ' Essa chamada é necessária pelo designer.
        InitializeComponent()
        ' Adiciona qualquer inicialização após a chamada InitializeComponent().
        configuracao.MelhoraPerfomance(Me)
    End Sub

#Region "Metodo Publicos"
    ''' <summary>
    ''' The order matters: OcultaCampos sets LancamentoDados.Modulo and the attendant field's
    ''' visibility before VerificaMesaInformadaLoad reads that visibility, and NovoFechamento clears
    ''' the fields before the pre-fill writes into them.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            ' The store id is set on the shared operator record before any attendant lookup in
            ' ConsultaAtendente or FechaConta uses it.
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            OcultaCampos()
            CarregaTeclado()
            NovoFechamento()
            VerificaMesaInformadaLoad()
            txtMesa.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Hosts the numeric keypad form inside the pcTeclado panel, creating it only on first use and
    ''' reusing it afterwards.
    ''' </summary>
    Public Sub CarregaTeclado()
        Try
            If IsNothing(form_teclado_numerico) Then form_teclado_numerico = New frm_teclado_numerico
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CONTA_MESA
            ' A Form must stop being top-level before it can be added as a child control; Windows
            ' Forms throws otherwise.
            form_teclado_numerico.TopLevel = False ' define a propriedade TopLevel Falsa
            form_teclado_numerico.BackColor = pcTeclado.BackColor
            ' Clearing first means a repeated call never leaves a second copy of the keypad in the
            ' panel.
            pcTeclado.Controls.Clear()
            pcTeclado.Controls.Add(form_teclado_numerico)
            form_teclado_numerico.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Pre-fills the form when the current order already belongs to a table. Example: order 250
    ''' mapped to table 12 puts 12 in txtMesa, then the people count and, if the field is visible,
    ''' the first attendant, each only when the lookup returns more than zero.
    ''' </summary>
    Public Sub VerificaMesaInformadaLoad()
        Try
            Dim numero_mesa As Integer = 0

            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                ' numero_mesa is reused to hold the table number, then the people count, then the
                ' attendant code.
                numero_mesa = vendasFuncoes.MesaObterNumeroMesaPeloNumeroPedido(vendasFuncoes.LancamentoDados.NumeroPedido, False)
                If numero_mesa > 0 Then
                    txtMesa.Text = numero_mesa
                    ' MesaCartao is set before MesaObterQtdPessoas, which takes no table number of
                    ' its own.
                    vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)
                    numero_mesa = vendasFuncoes.MesaObterQtdPessoas
                    If numero_mesa > 0 Then txtQtdPessoas.Text = numero_mesa
                    If lciCodigoAtendente.Visibility = LayoutVisibility.Always Then
                        numero_mesa = vendasFuncoes.MesaObterPrimeiroAtendente(True)
                        If numero_mesa > 0 Then txtCodigoAtendente.Text = numero_mesa
                    End If
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every input to empty and returns focus to the table field; used after a successful
    ''' closing and by F3 and btnNovo.
    ''' </summary>
    Public Sub NovoFechamento()
        Try
            txtPosicao.Text = ""
            chkTodasPosicoes.Checked = False
            txtMesa.Text = ""
            txtQtdPessoas.Text = ""
            txtCodigoAtendente.Text = ""
            txtMesa.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds field visibility from scratch: position fields start hidden and the people field
    ''' visible, and then the module and configuration decide which to change.
    ''' </summary>
    Public Sub OcultaCampos()
        Try

            lciPosicao.Visibility = LayoutVisibility.Never
            txtPosicao.Visible = False

            lciPosicaoTodos.Visibility = LayoutVisibility.Never

            lciNumeroPessoas.Visibility = LayoutVisibility.Always

            ' Maps the till's selected module onto the sale module: restaurant and mix become
            ' restaurant, supermarket and delivery become supermarket, and any other value leaves
            ' Modulo as it was.
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case ModuloCaixaSelecionado.MODULO_CAIXA_RESTAURANTE, ModuloCaixaSelecionado.MODULO_CAIXA_MIX
                    vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.SISTEMA_MODULO_RESTAURANTE
                Case ModuloCaixaSelecionado.MODULO_CAIXA_SUPERMERCADO, ModuloCaixaSelecionado.MODULO_CAIXA_DELIVERY
                    vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.SISTEMA_MODULO_SUPERMERCADO
            End Select

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.SISTEMA_MODULO_RESTAURANTE
                    lciMesaCartao.Text = "Mesa"

                    ' Seat position fields appear only in restaurant mode and only when
                    ' MesaPosicaoMesa is enabled.
                    If configuracao.Geral.MesaPosicaoMesa Then
                        lciPosicao.Visibility = LayoutVisibility.Always
                        txtPosicao.Visible = True

                        lciPosicaoTodos.Visibility = LayoutVisibility.Always
                    End If
                Case ModuloSistema.SISTEMA_MODULO_SUPERMERCADO
                    ' In supermarket mode the number is a card, and the people count is hidden
                    ' because FechaConta derives it from the card grouping.
                    lciMesaCartao.Text = "Cartão"
                    lciNumeroPessoas.Visibility = LayoutVisibility.Never
            End Select

            If configuracao.Geral.PedirBelnonexFechamentoConta Then
                lciCodigoAtendente.Visibility = LayoutVisibility.Always
            Else
                lciCodigoAtendente.Visibility = LayoutVisibility.Never
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Runs when the table field is confirmed; non-numeric or zero input does nothing, and the
    ''' caller still moves focus.
    ''' </summary>
    Public Sub CarregaQtdPessoasAtendente()
        Try

            If Not IsNumeric(txtMesa.Text) Then Exit Sub
            If CInt(txtMesa.Text) > 0 Then

                Dim qtd_pessoa_mesa As Integer = 0

                ' With seat positions enabled, focus goes to the position field and people and
                ' attendant are not loaded here.
                If lciPosicao.Visibility = LayoutVisibility.Always Then
                    txtPosicao.Focus()
                    Exit Sub
                End If

                vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)
                qtd_pessoa_mesa = vendasFuncoes.MesaObterQtdPessoas
                If qtd_pessoa_mesa > 0 Then txtQtdPessoas.Text = qtd_pessoa_mesa

                If lciCodigoAtendente.Visibility = LayoutVisibility.Always Then
                    qtd_pessoa_mesa = vendasFuncoes.MesaObterPrimeiroAtendente(True)
                    If qtd_pessoa_mesa > 0 Then txtCodigoAtendente.Text = qtd_pessoa_mesa
                End If

                ' txtMesa_KeyDown checks where focus landed right after this call to pick the next
                ' field.
                txtQtdPessoas.Focus()

            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the cards grouped with the current card, defaulting to 1. Example: a grouping listed
    ''' as "3,7,9" splits into three items and returns 3; a single "3" has no comma and keeps 1. A
    ''' conversion failure shows the error message and still returns 1.
    ''' </summary>
    Public Function CarregaQtPessoasCartaoAgrupado() As Integer
        Dim qtd_pessoas As Integer = 1
        Try

            Dim codigo_agrupamento_mesas As Integer = vendasFuncoes.MesaAgrupaVerificaAgrupamento(CInt(txtMesa.Text))

            If codigo_agrupamento_mesas > 0 Then
                Dim mesas_agrupadas As String = vendasFuncoes.MesaObterAgrupadasSeparadasPorVirgula(codigo_agrupamento_mesas)
                If mesas_agrupadas.Contains(",") Then qtd_pessoas = mesas_agrupadas.Split(",").Length
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return qtd_pessoas

    End Function

    ''' <summary>
    ''' Runs on every change of the attendant code and loads that operator into cadastro.Operadores
    ''' when the field is shown and the text is numeric.
    ''' </summary>
    Public Sub ConsultaAtendente()
        Try
            If lciCodigoAtendente.Visibility = LayoutVisibility.Always Then
                If Not IsNumeric(txtCodigoAtendente.Text) Then Exit Sub
                cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Operadores.CodigoOperador = CInt(txtCodigoAtendente.Text)

                If Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) Then
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Handles confirming the position field: a positive position closes with service right away;
    ''' blank, non-numeric or zero moves on to the all-positions checkbox.
    ''' </summary>
    Public Sub VerificaPosicaoMesa()
        Try
            If Not IsNumeric(txtPosicao.Text) Then
                chkTodasPosicoes.Focus()
                Exit Sub
            End If

            If CInt(txtPosicao.Text) <= 0 Then
                chkTodasPosicoes.Focus()
                Exit Sub
            End If

            FechaConta(True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter on the checkbox closes with service when all positions are checked or a
    ''' positive position was typed; otherwise focus goes to the people field.
    ''' </summary>
    Public Sub EnterCampoCheckPosicao()
        Try
            If chkTodasPosicoes.Checked Then
                FechaConta(True)
            Else
                If IsNumeric(txtPosicao.Text) Then
                    If CInt(txtPosicao.Text) > 0 Then
                        FechaConta(True)
                    Else
                        txtQtdPessoas.Focus()
                    End If
                Else
                    txtQtdPessoas.Focus()
                End If

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the inputs, then closes the table and returns True. It returns False when a
    ''' validation fails, the user declines, access is denied or locking fails. An unexpected
    ''' exception is logged, and the function then returns the Boolean default, False.
    ''' </summary>
    Public Function FechaConta(comServico As Boolean) As Boolean
        Try

            Dim posicao As Decimal = 0

            If Not IsNumeric(txtMesa.Text) Then
                MsgBox("Necessário informar o numero da mesa\cartão!", MsgBoxStyle.Critical, "Cydarel")
                txtMesa.Focus()
                Return False
            End If

            If CInt(txtMesa.Text) <= 0 Then
                MsgBox("Mesa\Cartão inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtMesa.Focus()
                Return False
            End If

            ' A blank people count becomes one person instead of an error, so Enter on an empty
            ' field still closes.
            If Not IsNumeric(txtQtdPessoas.Text) Then txtQtdPessoas.Text = "1"

            If CInt(txtQtdPessoas.Text) <= 0 Then
                MsgBox("Quantidade invalída!", MsgBoxStyle.Critical, "Cydarel")
                txtQtdPessoas.Focus()
                Return False
            End If

            If lciCodigoAtendente.Visibility = LayoutVisibility.Always Then

                If Not IsNumeric(txtCodigoAtendente.Text) Then
                    MsgBox("Código do atendente inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtCodigoAtendente.Focus()
                    Return False
                End If

                cadastro.Operadores.CodigoOperador = CInt(txtCodigoAtendente.Text)

                If Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) Then
                    MsgBox("Código do atendente inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtCodigoAtendente.Focus()
                    Return False
                End If
            Else
                ' With the attendant hidden, the field is set to 0 so the CInt conversions further
                ' down do not fail on empty text.
                txtCodigoAtendente.Text = 0
            End If

            ' Disabling the form blocks the shortcut keys (the KeyDown handler ignores a disabled
            ' form) and blocks repeated clicks while the table is processed. Every return path
            ' below sets Enabled back to True.
            Me.Enabled = False

            ' Example: a position of "3" becomes 3; blank or non-numeric becomes 0, meaning no
            ' specific position.
            posicao = IIf(IsNumeric(txtPosicao.Text), txtPosicao.Text, 0)
            ' With all positions checked, the position becomes -9999, and the people count is
            ' replaced by the table's number of positions, falling back to 1 when that is blank,
            ' non-numeric or not positive.
            If chkTodasPosicoes.Checked Then
                posicao = -9999

                vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)
                txtQtdPessoas.Text = vendasFuncoes.MesaObtemQuantidadePosicaoMesa()
                If IsNumeric(txtQtdPessoas.Text) Then
                    If CInt(txtQtdPessoas.Text) <= 0 Then
                        txtQtdPessoas.Text = "1"
                    End If
                Else
                    txtQtdPessoas.Text = "1"
                End If
            End If

            ' These values are written before the checks below, which take no table number or
            ' position as arguments.
            vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)
            vendasFuncoes.LancamentoDados.NumeroPessoas = CInt(txtQtdPessoas.Text)
            vendasFuncoes.LancamentoDados.CodigoAtendente = CInt(txtCodigoAtendente.Text)
            vendasFuncoes.LancamentoDados.PosicaoMesa = posicao

            If Not vendasFuncoes.MesaVerificaMesaComMovimento Then
                Me.Enabled = True
                MsgBox("Mesa\Cartão sem movimento!", MsgBoxStyle.Critical, "Cydarel")
                txtMesa.Focus()
                Return False
            End If

            ' The existence check runs only for a specific positive position; 0 and -9999 skip it.
            If vendasFuncoes.LancamentoDados.PosicaoMesa > 0 Then
                If vendasFuncoes.LancamentoDados.PosicaoMesa <> -9999 Then
                    If vendasFuncoes.MesaVerificaPosicaoExistente(vendasFuncoes.LancamentoDados.PosicaoMesa) = False Then
                        Me.Enabled = True
                        MessageBox.Show("Posição informada não existente na mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPosicao.Focus()
                        Return False
                    End If
                End If
            End If

            ' Closing without service requires the matching access profile; when access is
            ' granted, the action is written to the system log with the table number.
            If Not comServico Then
                If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.FECHAMENTO_FECHAMENTO_DE_MESA_SEM_SERVICO) Then
                    Me.Enabled = True
                    Return False
                Else

                    cadastro.Operadores.GravaLogSistema("Fechando a Mesa\Cartão sem serviço: " & txtMesa.Text, OperacoesFormularioEnum.FECHAR_MESA_CARTAO, SetorOperacaoLogEnum.SETOR_FECHAMENTO_DE_CONTA, 0, 0)
                End If
            End If

            ' Closing an already closed table asks for confirmation; Yes reopens it first so the
            ' rest of the flow runs as usual, and No aborts.
            If vendasFuncoes.MesaVerificaMesaCartaoFechada() Then

                If MsgBox("Mesa\Cartão já fechada você deseja fecha-la novamente?", MsgBoxStyle.YesNo, "Cydarel") = vbNo Then
                    Me.Enabled = True
                    Return False
                Else
                    vendasFuncoes.MesaReabreMesaFechada()
                End If

            End If

            ' A validation or lock failure surfaces as an exception whose message is shown to the
            ' user, and the closing stops.
            Try
                vendasFuncoes.MesaValidaMesaCartao()
                vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
            Catch ex As Exception
                Me.Enabled = True
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try

            ' The values are written again after the reopen, validate and lock calls, just before
            ' they are saved.
            vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)
            vendasFuncoes.LancamentoDados.NumeroPessoas = CInt(txtQtdPessoas.Text)
            ' Example: closing with service stores 0 and closing without service stores 2.
            vendasFuncoes.LancamentoDados.Servico = IIf(comServico, 0, 2)
            vendasFuncoes.LancamentoDados.CodigoAtendente = IIf(IsNumeric(txtCodigoAtendente.Text), txtCodigoAtendente.Text, 0)
            ' In supermarket mode the typed people count is replaced by the number of grouped
            ' cards from CarregaQtPessoasCartaoAgrupado.
            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.SISTEMA_MODULO_SUPERMERCADO Then
                vendasFuncoes.LancamentoDados.NumeroPessoas = CarregaQtPessoasCartaoAgrupado()
            End If
            vendasFuncoes.MesaEditaQtdPessoasEServico()

            ' Both branches print the accumulated bill the same way; only for the emitter model
            ' tested here is impressor.DadosPesquisa also filled with the table number first.
            If configuracao.Caixa.EmissorAtivo = ModeloEmissor.MODELO_GERENCIAL_BEMATECH Then
                impressor.DadosPesquisa = New cls_dados_consulta_impressora
                impressor.DadosPesquisa.NumeroControle = txtMesa.Text
                vendasFuncoes.MesaAcionaImpressor(SetorOperacaoImpressaoEnum.SETOR_VENDAS, ModuloVendaEnum.MODULO_CAIXA, OperacaoSolicitadaImpressaoEnum.CONTA_ACUMULADA, False, txtMesa.Text, SetorSolicitacaoImpressaoEnum.SETOR_CAIXA, 0, "", vendasFuncoes.LancamentoDados.PosicaoMesa)
            Else
                vendasFuncoes.MesaAcionaImpressor(SetorOperacaoImpressaoEnum.SETOR_VENDAS, ModuloVendaEnum.MODULO_CAIXA, OperacaoSolicitadaImpressaoEnum.CONTA_ACUMULADA, False, txtMesa.Text, SetorSolicitacaoImpressaoEnum.SETOR_CAIXA, 0, "", vendasFuncoes.LancamentoDados.PosicaoMesa)
            End If

            ' Exceptions from recording the event are caught and dropped, so the closing still
            ' returns True.
            Try

                vendasFuncoes.GerenteVirtualGravar(New cls_gerente_virtual() With {
                                                   .CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura,
                                                   .DataBase = vendasFuncoes.Abertura.DataBaseMovimento,
                                                   .Mesa = vendasFuncoes.LancamentoDados.MesaCartao,
                                                   .Modulo = vendasFuncoes.LancamentoDados.Modulo,
                                                   .NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura,
                                                   .NumeroControle = vendasFuncoes.LancamentoDados.NumeroControleDelivery,
                                                   .NumeroPedido = vendasFuncoes.LancamentoDados.NumeroPedido,
                                                   .Status = IIf(comServico, StatusGerenteVirtualEnum.FECHAMENTO_CONTA, StatusGerenteVirtualEnum.FECHAMENTO_SEM_SERVICO)},
                                                   False)


            Catch ex As Exception
            End Try

            Me.Enabled = True

            ' Clears the fields so the next table can be typed at once.
            NovoFechamento()

            Return True
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Function

#End Region

#Region "Métodos Privados"
    ''' <summary>
    ''' Recalculates partial payments for the current order and store through cls_calculo_parcial;
    ''' errors are rethrown to the caller.
    ''' </summary>
    Private Sub RecalculaPagamentoParcial()
        Try
            Dim _calculoParcial As TorvaBex.cls_calculo_parcial
            _calculoParcial = New TorvaBex.cls_calculo_parcial
            _calculoParcial.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            _calculoParcial.numero_pedido = vendasFuncoes.LancamentoDados.NumeroPedido
            _calculoParcial.ReCalculaPagamentoParcial()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "Eventos"

#Region "Tela"

    ''' <summary>
    ''' Shown fires only on the first display and Fechar only hides, so showing the same instance
    ''' again does not rerun NovoFormLoad by itself.
    ''' </summary>
    Private Sub frm_fechamento_conta_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then NovoFormLoad()
    End Sub

    Private Sub frm_fechamento_conta_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    ''' <summary>
    ''' F3 starts a new closing, F7 closes with service, F8 without service and Escape hides the
    ''' form; keys are ignored while FechaConta has the form disabled.
    ''' </summary>
    Private Sub frm_fechamento_conta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then NovoFechamento()
        If e.KeyCode = Keys.F7 Then FechaConta(True)
        If e.KeyCode = Keys.F8 Then FechaConta(False)
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
#End Region

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub

    ''' <summary>
    ''' Shared by the table, people and attendant fields: each typed character is replaced by the
    ''' value utilitarios.SomenteNumeros returns.
    ''' </summary>
    Private Sub txtMesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMesa.KeyPress, txtQtdPessoas.KeyPress, txtCodigoAtendente.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub btnSemServico_Click(sender As Object, e As EventArgs) Handles btnSemServico.Click
        FechaConta(False)
    End Sub

    Private Sub btnServico_Click(sender As Object, e As EventArgs) Handles btnServico.Click
        FechaConta(True)
    End Sub

    ''' <summary>
    ''' The next step follows the visible fields: if CarregaQtdPessoasAtendente moved focus to the
    ''' position field it stays there, otherwise focus goes to people, then attendant, and with
    ''' neither shown the table closes with service.
    ''' </summary>
    Private Sub txtMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMesa.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            CarregaQtdPessoasAtendente()
            If txtPosicao.ContainsFocus Then
            ElseIf lciNumeroPessoas.Visibility = LayoutVisibility.Always Then
                txtQtdPessoas.Focus()
            ElseIf lciCodigoAtendente.Visibility = LayoutVisibility.Always Then
                txtCodigoAtendente.Focus()
            Else
                FechaConta(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the attendant field when it is shown, otherwise it closes with service.
    ''' </summary>
    Private Sub txtQtdPessoas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdPessoas.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lciCodigoAtendente.Visibility = LayoutVisibility.Always Then
                txtCodigoAtendente.Focus()
            Else
                FechaConta(True)
            End If
        End If
    End Sub

    Private Sub txtCodigoAtendente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoAtendente.KeyDown
        If e.KeyCode = Keys.Enter Then FechaConta(True)
    End Sub

    ''' <summary>
    ''' Each GotFocus handler sets the keypad's SetorTeclado to the field now active and shows the
    ''' highlighted background; the LostFocus handlers restore the normal background.
    ''' </summary>
    Private Sub txtMesa_GotFocus(sender As Object, e As EventArgs) Handles txtMesa.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CONTA_MESA
        pnlMesaCartao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtMesa_LostFocus(sender As Object, e As EventArgs) Handles txtMesa.LostFocus
        pnlMesaCartao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtQtdPessoas_GotFocus(sender As Object, e As EventArgs) Handles txtQtdPessoas.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CONTA_QTD_PESSOAS
        pnlQtdPessoas.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtQtdPessoas_LostFocus(sender As Object, e As EventArgs) Handles txtQtdPessoas.LostFocus
        pnlQtdPessoas.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtCodigoAtendente_GotFocus(sender As Object, e As EventArgs) Handles txtCodigoAtendente.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CONTA_CODIGO_ATENDENTE
        pnlCodigoAtendente.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtCodigoAtendente_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoAtendente.LostFocus
        pnlCodigoAtendente.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    ''' <summary>
    ''' Resets the form the same way as btnNovo and F3.
    ''' </summary>
    Private Sub btnNovaVenda_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        NovoFechamento()
    End Sub

    ''' <summary>
    ''' Looks up the operator as the code is typed, so cadastro.Operadores follows the current text.
    ''' </summary>
    Private Sub txtCodigoAtendente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoAtendente.EditValueChanged
        ConsultaAtendente()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoFechamento()
    End Sub

    Private Sub txtPosicao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPosicao.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Enter or Tab on the position field either closes the table or moves to the checkbox, through
    ''' VerificaPosicaoMesa.
    ''' </summary>
    Private Sub txtPosicao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPosicao.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            VerificaPosicaoMesa()
        End If
    End Sub

    Private Sub txtPosicao_GotFocus(sender As Object, e As EventArgs) Handles txtPosicao.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CONTA_MESA_POSICAO
        pcPosicao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtPosicao_LostFocus(sender As Object, e As EventArgs) Handles txtPosicao.LostFocus
        pcPosicao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    ''' <summary>
    ''' Enter on the checkbox decides between closing and moving to the people field.
    ''' </summary>
    Private Sub chkTodasPosicoes_KeyDown(sender As Object, e As KeyEventArgs) Handles chkTodasPosicoes.KeyDown
        If e.KeyCode = Keys.Enter Then
            EnterCampoCheckPosicao()
        End If
    End Sub

#End Region

End Class
