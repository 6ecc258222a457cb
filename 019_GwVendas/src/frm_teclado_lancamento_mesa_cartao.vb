' A touch-keypad dialog that collects operator code and password, attendant code, card, table and
' seat position before items are launched, and writes the accepted values into
' vendasFuncoes.LancamentoDados. Each time the form becomes visible, VisibleChanged runs
' OcultaCampos, which picks the visible fields and the form height from configuration and the
' selected module; on first display Shown runs NovoFormLoad, which loads the keypad, clears the
' fields and focuses one. The validation and focus code reads the layout items' Visibility to
' decide which fields count. ValidaLancamento checks the fields in a fixed order and hides the
' form on success. The alterarPosicaoMesaCartao flag switches the whole flow to editing only the
' seat position.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports TorvaBex
Public Class frm_teclado_lancamento_mesa_cartao
    ''' <summary>
    ''' Set to True at the end of OcultaCampos; no other shown code reads it.
    ''' </summary>
    Private jaCarregou As Boolean = False
    ''' <summary>
    ''' When True, only the seat position of the current launch is edited. NovoLancamento keeps
    ''' LancamentoDados, NovoFormLoad shows the existing table and attendant read-only, and
    ''' ValidaLancamento validates and stores only the position. Fechar resets it, so a caller must
    ''' set it again before each showing.
    ''' </summary>
    Public alterarPosicaoMesaCartao As Boolean = False

    Public Sub New()
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' The order matters: NovoLancamento clears the fields and HabilitaTodosCamposForm(True)
    ''' enables them, and only afterwards can the alteration mode disable them and refill the table
    ''' and attendant.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            IncluiTeclado()
            NovoLancamento()
            HabilitaTodosCamposForm(True)

            ' Focus goes to the first visible field in the order operator code, card, table,
            ' attendant. For example, when the password layout is active the operator code field
            ' wins even if the card field is also visible.
            If lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtCodigo.Select()
            ElseIf lciCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtCartao.Select()
            ElseIf lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtMesa.Select()
            ElseIf lciCodigoAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtCodigoAtendente.Select()
            End If

            If alterarPosicaoMesaCartao Then CarregaDadosAlteracaoMesaCartao()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Enabled on all six entry fields at once; used both to unlock the form and as the
    ''' starting point of alteration mode.
    ''' </summary>
    Public Sub HabilitaTodosCamposForm(ByVal habilitar As Boolean)
        Try
            txtCodigo.Enabled = habilitar
            txtSenha.Enabled = habilitar
            txtMesa.Enabled = habilitar
            txtPosicao.Enabled = habilitar
            txtCartao.Enabled = habilitar
            txtCodigoAtendente.Enabled = habilitar
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Locks every field, then reopens only txtPosicao. The table and attendant boxes are filled
    ''' from LancamentoDados so the user sees which launch is being changed.
    ''' </summary>
    Public Sub CarregaDadosAlteracaoMesaCartao()
        Try
            HabilitaTodosCamposForm(False)

            txtPosicao.Enabled = True

            ' MesaCartao holds either the table or the card number, depending on the module that
            ' ValidaLancamento used. Here it is always shown in txtMesa.
            txtMesa.Text = CStr(vendasFuncoes.LancamentoDados.MesaCartao)
            txtMesa.Enabled = False

            txtCodigoAtendente.Text = CStr(vendasFuncoes.LancamentoDados.CodigoAtendente)
            txtCodigoAtendente.Enabled = False

            txtPosicao.Focus()
            txtPosicao.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the touch keypad into pcTeclado, starting on the operator-code sector. The GotFocus
    ''' handlers later retarget it. It is called again after dialogs and errors so the keypad is
    ''' restored on this form.
    ''' </summary>
    Public Sub IncluiTeclado()
        Try
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.MESA_CARTAO_TOUCH_CODIGO, True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Height starts at 596 and shrinks with the hidden rows: 496 when an attendant is required,
    ''' with or without password, and 296 when no attendant is required. In the Mesa listing with
    ''' the position row visible, 50 is added, for example 296 + 50 = 346.
    ''' </summary>
    Public Sub OcultaCampos()
        Try
            Me.Height = 596

            If configuracao.Geral.MesaPosicaoMesa = False Then
                lciPosicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' There are three layouts. Attendant with password shows the operator code and
            ' password fields, attendant without password shows only the attendant code field, and
            ' no attendant hides all three.
            If configuracao.Geral.PedirAtendenteModuloCartao Then
                If configuracao.Geral.PedirSenhaAtendente Then
                    lciCodigoAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    lciSenha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Me.Height = Me.Height - 100
                Else
                    lciCodigoAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    lciSenha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    Me.Height = Me.Height - 100
                End If

            Else
                lciCodigoAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                lciSenha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.Height = Me.Height - 300

            End If

            ' Under the Cartao listing the table field is shown and the card field hidden. Under
            ' Mesa the card field is shown and the keypad starts on the card sector.
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case ModuloCaixaSelecionado.Cartao
                    lciCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_MESA
                    txtMesa.Select()

                Case ModuloCaixaSelecionado.Mesa
                    lciCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' This reads lciPosicao after it may already have been hidden above, so the
                    ' extra 50 depends on MesaPosicaoMesa.
                    If lciPosicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                        Me.Height = Me.Height + 50
                    End If

                    funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_CARTAO
                    ' Overrides the Always set two lines above. The table field stays only when
                    ' CartaoEntregaMesa is on, and its value then becomes EntregarMesa in
                    ' ValidaLancamento's Cartao branch.
                    lciMesa.Visibility = CType(IIf(configuracao.Geral.CartaoEntregaMesa = True, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never), DevExpress.XtraLayout.Utils.LayoutVisibility)
            End Select
            jaCarregou = True
            System.Threading.Thread.Sleep(500)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears all six boxes. LancamentoDados is zeroed only outside alteration mode, because
    ''' CarregaDadosAlteracaoMesaCartao later reads MesaCartao and CodigoAtendente from it.
    ''' </summary>
    Public Sub NovoLancamento()
        Try
            txtCodigo.Text = ""
            txtSenha.Text = ""
            txtCartao.Text = ""
            txtMesa.Text = ""
            txtPosicao.Text = ""
            txtCodigoAtendente.Text = ""

            If alterarPosicaoMesaCartao = False Then
                vendasFuncoes.LancamentoDados.MesaCartao = 0
                vendasFuncoes.LancamentoDados.EntregarMesa = 0
                vendasFuncoes.LancamentoDados.PosicaoMesa = 0
                vendasFuncoes.LancamentoDados.CodigoAtendente = 0
                vendasFuncoes.LancamentoDados.CodigoCliente = 0
            End If

            ' A fresh client object ensures that a client picked in the club dialog during an
            ' earlier launch is not seen by the club check in ValidaLancamento.
            cadastro.Cliente = New GwCadastro.cls_clientes

            'foca controle de acordo com a configuração do módulo do caixa
            If lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtCodigo.Focus()
            ElseIf lciCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtCartao.Focus()
            ElseIf lciMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtMesa.Focus()
            ElseIf lciCodigoAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtCodigoAtendente.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the instance and its field contents survive until the next
    ''' NovoLancamento. Because Shown is raised only on the first display, later showings run only
    ''' OcultaCampos through VisibleChanged.
    ''' </summary>
    Public Sub Fechar()
        alterarPosicaoMesaCartao = False
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Returns True only after every check passes and the form is hidden. The inner Catch reports
    ''' the message, reloads the keypad and clears the form; the outer Catch logs anything that
    ''' those recovery steps themselves throw.
    ''' </summary>
    Public Overloads Function ValidaLancamento() As Boolean
        Try
            Try
                ' In alteration mode, no operator, attendant, table or client checks run; only the
                ' position is validated and stored.
                If alterarPosicaoMesaCartao Then
                    If ValidaAlteracaoPosicao() = False Then Return False
                    vendasFuncoes.LancamentoDados.PosicaoMesa = CInt(txtPosicao.Text)

                    Fechar()
                    Return True
                End If

                ' Each of these returns True at once when its field is hidden, so only the checks
                ' for the current layout apply.
                If ValidaSenhaOperador() = False Then txtCodigo.Focus() : Return False
                If ValidaAtendente() = False Then txtCodigoAtendente.Focus() : Return False

                ' EntregarMesa is reset here so that only the Cartao branch below can set a
                ' delivery table.
                vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                vendasFuncoes.LancamentoDados.EntregarMesa = 0

                ' The position must be a positive number only when its row is visible. Otherwise
                ' the next line stores 0 for any non-numeric text, for example an empty box gives
                ' PosicaoMesa = 0.
                If lciPosicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    If Not IsNumeric(txtPosicao.Text) Then
                        MessageBox.Show("Necessário informar a posição na mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPosicao.Focus()
                        Return False
                    ElseIf CInt(txtPosicao.Text) <= 0 Then
                        MessageBox.Show("Necessário informar a posição na mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPosicao.Focus()
                        Return False
                    End If
                End If
                vendasFuncoes.LancamentoDados.PosicaoMesa = CInt(IIf(IsNumeric(txtPosicao.Text), txtPosicao.Text, 0))

                ' The branch uses LancamentoDados.Modulo, not the listing module OcultaCampos
                ' used. Mesa requires a positive table number; Cartao requires a positive card
                ' number and takes the optional table as the delivery table, storing 0 when it is
                ' not numeric.
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Mesa
                        If Not IsNumeric(txtMesa.Text) Then
                            MsgBox("Mesa inválida!", vbCritical, "Cydarel")
                            txtMesa.Focus()
                            Return False
                        ElseIf CInt(txtMesa.Text) <= 0 Then
                            MsgBox("Mesa inválida!", vbCritical, "Cydarel")
                            txtMesa.Focus()
                            Return False
                        End If
                        vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)
                    Case ModuloSistema.Cartao
                        If Not IsNumeric(txtCartao.Text) Then
                            MsgBox("Cartão inválida!", vbCritical, "Cydarel")
                            txtCartao.Focus()
                            Return False
                        ElseIf CInt(txtCartao.Text) <= 0 Then
                            MsgBox("Cartão inválido!", vbCritical, "Cydarel")
                            txtCartao.Focus()
                            Return False
                        End If
                        vendasFuncoes.LancamentoDados.EntregarMesa = CInt(IIf(IsNumeric(txtMesa.Text), txtMesa.Text, 0))
                        vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtCartao.Text)
                End Select


                ' This runs after MesaCartao is set, because that is the number checked. Reopening
                ' needs a Yes answer plus the Vendas_Mesa_Reabrir_Mesa_Fechada access level; a No
                ' or a denial clears the form and fails.
                If vendasFuncoes.MesaVerificaMesaCartaoFechada() Then
                    If MessageBox.Show("Mesa\Cartão fechado você deseja reabrir?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        If funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.Vendas_Mesa_Reabrir_Mesa_Fechada) = False Then
                            NovoLancamento()
                            Return False
                        End If

                        vendasFuncoes.MesaReabreMesaFechada()

                    Else
                        NovoLancamento()
                        Return False
                    End If
                End If

                ' With club integration on a card, a card with no launched items needs a client
                ' picked in the club dialog. A card that already has items takes the client from
                ' them. Either failure restores this form and its keypad, clears the form and
                ' fails.
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Cartao And configuracao.Geral.clubeIntegracao Then
                    If vendasFuncoes.MesaVerificaMesaComItemLancado(vendasFuncoes.LancamentoDados.MesaCartao) <= 0 Then

                        ' Zeroed before the dialog so that a code above zero afterwards counts as
                        ' a selection made in it, not a leftover.
                        cadastro.Cliente.CodigoCliente = 0
                        If IsNothing(form_controle_clube) Then form_controle_clube = New frm_controle_clube
                        form_controle_clube.ShowDialog()

                        If cadastro.Cliente.CodigoCliente <= 0 Then

                            funcoesLocais.BarraFechar()
                            utilitarios.FocaFormulario(Me)
                            IncluiTeclado()

                            NovoLancamento()
                            Return False
                        Else
                            vendasFuncoes.LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente
                        End If
                    Else

                        vendasFuncoes.LancamentoDados.CodigoCliente = vendasFuncoes.MesaObterCodigoClienteJaLancado(0)
                        If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then
                            MessageBox.Show("Não foi possível obter o código do cliente nos produtos já lançados!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            funcoesLocais.BarraFechar()
                            utilitarios.FocaFormulario(Me)
                            IncluiTeclado()

                            NovoLancamento()
                            Return False
                        End If
                    End If

                End If

                vendasFuncoes.MesaValidaMesaCartao()


                ' The attendant is taken from the attendant box, else from the operator code box,
                ' else from the operator who opened the register. For example, the password layout
                ' stores txtCodigo.
                If lciCodigoAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    vendasFuncoes.LancamentoDados.CodigoAtendente = CInt(txtCodigoAtendente.Text)
                ElseIf lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    vendasFuncoes.LancamentoDados.CodigoAtendente = CInt(txtCodigo.Text)
                Else
                    vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                End If

                Fechar()
                Return True

            Catch ex As Exception
                IncluiTeclado()
                MsgBox(ex.Message, vbCritical, "Cydarel")
                NovoLancamento()
                Return False
            End Try
        Catch ex As Exception
            IncluiTeclado()
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The position must be numeric and greater than zero, for example "0" fails and "3" passes. A
    ''' numeric text too large for CInt throws, is logged, and gives False.
    ''' </summary>
    Public Function ValidaAlteracaoPosicao() As Boolean
        Try
            If Not IsNumeric(txtPosicao.Text) Then
                MessageBox.Show("Necessário informar o numero da posição!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPosicao.Focus()
                Return False
            ElseIf CInt(txtPosicao.Text) <= 0 Then
                MessageBox.Show("Necessário informar o numero da posição!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPosicao.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Skipped when the attendant row is hidden. Otherwise it loads the operator by code within the
    ''' store from the first license entry. When the password row is also visible, that operator is
    ''' copied into the register-opening data.
    ''' </summary>
    Public Function ValidaAtendente() As Boolean
        Try
            If lciCodigoAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Return True

            If Not IsNumeric(txtCodigoAtendente.Text) Then
                MsgBox("Necessário informar o código do Atendente!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoAtendente.Focus()
                Return False
            End If

            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.CodigoOperador = CInt(txtCodigoAtendente.Text)

            If cadastro.Operadores.CarregaDadosOperador(GwCadastro.OpcaoConsultaOPeradorEnum.Codigo) Then
                If lciSenha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    vendasFuncoes.Abertura.CodigoOperadorAbertura = cadastro.Operadores.CodigoOperador
                    vendasFuncoes.Abertura.NomeOperadorAbertura = cadastro.Operadores.NomeCompleto
                    vendasFuncoes.Abertura.PerfilOperadorCaixa = cadastro.Operadores.Perfil
                End If
            Else
                MessageBox.Show("Atendente inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Skipped when the operator code row is hidden. It requires a numeric code and a password that
    ''' is not blank after trimming, then passes the untrimmed password to ValidacaoAcesso, whose
    ''' result decides. Any exception is shown and gives False.
    ''' </summary>
    Public Function ValidaSenhaOperador() As Boolean
        Try
            If lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Return True


            If Not IsNumeric(txtCodigo.Text) Then
                MsgBox("Necessário informar o código do operador!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigo.Focus()
                Return False
            ElseIf Trim(txtSenha.Text) = "" Then
                MsgBox("Necessário informar a senha do operador!", MsgBoxStyle.Critical, "Cydarel")
                txtSenha.Focus()
                Return False
            End If

            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.CodigoOperador = CInt(txtCodigo.Text)
            cadastro.Operadores.SenhaOperador = txtSenha.Text

            Return cadastro.Operadores.ValidacaoAcesso()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shown fires only on the first display, so NovoFormLoad runs once per instance from here; the
    ''' Visible check skips it if the form is already hidden.
    ''' </summary>
    Private Sub frm_teclado_lancamento_mesa_cartao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form unless it is disabled, for example while another dialog holds it.
    ''' </summary>
    Private Sub frm_teclado_lancamento_mesa_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all six entry boxes, replacing each typed character with what
    ''' utilitarios.SomenteNumeros returns.
    ''' </summary>
    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSenha.KeyPress, txtPosicao.KeyPress, txtMesa.KeyPress, txtCodigoAtendente.KeyPress, txtCodigo.KeyPress, txtCartao.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Each GotFocus sets the keypad sector so touch keys type into this field, and swaps the panel
    ''' to its focused image; the matching LostFocus restores it.
    ''' </summary>
    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigo.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_CODIGO
        pnlCodigo.BackgroundImage = My.Resources.CodigoFocused175X50
    End Sub

    Private Sub txtSenha_GotFocus(sender As Object, e As EventArgs) Handles txtSenha.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_SENHA
        pnlSenha.BackgroundImage = My.Resources.SenhaFocused175X50
    End Sub

    Private Sub txtCartao_GotFocus(sender As Object, e As EventArgs) Handles txtCartao.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_CARTAO
        pnlCartao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtMesa_GotFocus(sender As Object, e As EventArgs) Handles txtMesa.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_MESA
        pnlMesa.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtPosicao_GotFocus(sender As Object, e As EventArgs) Handles txtPosicao.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_POSICAO
        pnlPosicao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtCodigoAtendente_GotFocus(sender As Object, e As EventArgs) Handles txtCodigoAtendente.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MESA_CARTAO_TOUCH_CODIGO_ATENDENTE
        pnlCodigoAtendente.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    ''' <summary>
    ''' The code and password panels use their own unfocused images; the other four share
    ''' fundoTextBase202.
    ''' </summary>
    Private Sub txtCodigo_LostFocus(sender As Object, e As EventArgs) Handles txtCodigo.LostFocus
        pnlCodigo.BackgroundImage = My.Resources.CodigoUnfocused175X50
    End Sub

    Private Sub txtSenha_LostFocus(sender As Object, e As EventArgs) Handles txtSenha.LostFocus
        pnlSenha.BackgroundImage = My.Resources.SenhaUnfocused175X50
    End Sub

    Private Sub txtCartao_LostFocus(sender As Object, e As EventArgs) Handles txtCartao.LostFocus
        pnlCartao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtMesa_LostFocus(sender As Object, e As EventArgs) Handles txtMesa.LostFocus
        pnlMesa.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtCodigoAtendente_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoAtendente.LostFocus
        pnlCodigoAtendente.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtPosicao_LostFocus(sender As Object, e As EventArgs) Handles txtPosicao.LostFocus
        pnlPosicao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    ''' <summary>
    ''' The result is ignored here: on success ValidaLancamento has already hidden the form, and on
    ''' failure it has focused or cleared the fields.
    ''' </summary>
    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        ValidaLancamento()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoLancamento()
    End Sub

    ''' <summary>
    ''' Runs on every showing, including after Fechar hides the form, so the layout follows the
    ''' current configuration and module; nothing runs on hide.
    ''' </summary>
    Private Sub frm_teclado_lancamento_mesa_cartao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            OcultaCampos()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the attendant box confirms the same way as the confirm button.
    ''' </summary>
    Private Sub txtCodigoAtendente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoAtendente.KeyDown

        If e.KeyCode = Keys.Return Then
            ValidaLancamento()
        End If
    End Sub

End Class
