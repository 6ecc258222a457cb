' Customer registration logic for a delivery sale form. It clears the form for a new entry, fills
' the address from a postal-code lookup, loads a customer chosen in a search dialog, checks the
' service area and delivery-fee rules, and saves the customer. The form-level codigoCliente
' decides the save path: 0 means a new customer and a positive value an existing one. The shared
' cadastro.Cliente object is reloaded from storage and then overwritten from the form fields
' before it is written. The usual path is ValidaAreaAtendimento, then GravaCliente, then Fechar,
' which clears the output variables and hides the form. Most methods pass exceptions to
' funcoesLocais.GravaErroGeral instead of letting them propagate.
Imports DevExpress.XtraEditors

Partial Public Class frm_cadastro_cliente
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis de controle"
#End Region

#Region "Funções/Sub do Formulário"
    ''' <summary>
    ''' Prepares the form for a new customer by setting codigoCliente to 0, so the next GravaCliente
    ''' skips reloading a stored record. When adicaoClientePortaria is set, the name and CPF already
    ''' typed are kept. When adicaoCliente is set, the address, fee and map labels are kept.
    ''' </summary>
    Public Sub NovoCadastro()
        Try
            codigoCliente = 0
            If Not adicaoClientePortaria Then
                txtNome.Text = ""
                txtCpf.Text = ""
            End If

            ' An empty string is used as the "no birthday" value; GravaCliente checks it with
            ' IsDate and stores "" in that case.
            dtpAniversario.EditValue = ""
            If Not adicaoCliente Then
                txtCep.Text = ""
                txtEndereco.Text = ""
                txtNumero.Text = ""
                txtComplemento.Text = ""
                txtBairro.Text = ""
                txtCidade.Text = ""
                txtTaxa.Text = ""
                lblIbge.Text = ""
                lblLatitude.Text = ""
                lblLongitude.Text = ""
                lblDistancia.Text = ""
                lblTempo.Text = ""
                lblTempoComTransito.Text = ""
            End If
            ' adicaoCliente is reset here, so keeping the address applies to one NovoCadastro call
            ' only; the next call clears everything.
            adicaoCliente = False
            chkFidelidadeAtivo.Checked = False
            ' Unlocks street, district and city, which may have been locked by an earlier
            ' postal-code lookup.
            OcultaCamposConsultadosEndereco(True)
            txtNome.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the values the caller reads after the form closes: dddCliente, telefoneCliente and
    ''' codigoCliente. It also clears the name and the loyalty checkbox.
    ''' </summary>
    Public Sub LimpaVariavelSaida()
        Try
            txtNome.Text = ""
            dddCliente = ""
            telefoneCliente = ""
            codigoCliente = 0
            chkFidelidadeAtivo.Checked = False

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' The outputs are cleared before hiding. Hide keeps the form instance alive for reuse, so
    ''' values would otherwise carry over to the next time it is shown.
    ''' </summary>
    Public Sub Fechar()

        LimpaVariavelSaida()
        Hide()
    End Sub

    ''' <summary>
    ''' Looks up the address for the postal code in txtCep. A non-numeric code only moves focus on.
    ''' A numeric code that is not exactly 8 characters long, such as "2004000" (7), is cleared. The
    ''' lookup runs only when funcoesLocais.PossuiInternet reports a connection.
    ''' </summary>
    Public Sub ConsultaCep()
        Try
            Dim cep As New CytaRio.cls_cep
            If Not IsNumeric(txtCep.Text) Then
                txtEndereco.Focus()
                Exit Sub
            Else
                If Len(txtCep.Text) <> 8 Then
                    txtCep.Text = ""
                    txtEndereco.Focus()
                    Exit Sub
                Else
                    If funcoesLocais.PossuiInternet Then
                        ' The form is disabled and a status bar is shown while the lookup runs;
                        ' both are undone after the results are copied into the fields.
                        Enabled = False
                        funcoesLocais.BarraStatus(Me, 1, 2, "Consultando Cep aguarde...")
                        cep = utilitarios.ConsultaCep(txtCep.Text)

                        txtEndereco.Text = cep.logradouro
                        txtBairro.Text = cep.bairro
                        txtCidade.Text = cep.localidade
                        lblIbge.Text = cep.ibge

                        funcoesLocais.BarraFechar()
                        Enabled = True
                        utilitarios.FocaFormulario(Me)
                        ' If the lookup returned a street, the street, district and city fields
                        ' are locked so the looked-up values stay as they are. With no street
                        ' returned, they stay editable for manual entry.
                        If txtEndereco.Text <> "" Then
                            OcultaCamposConsultadosEndereco(False)
                        Else
                            OcultaCamposConsultadosEndereco(True)
                        End If
                    End If
                End If
            End If

            ' Focus goes to the street field when it is editable; after a successful lookup it is
            ' locked, so focus jumps to the number field instead.
            funcoesLocais.FocaFormulario(Me)
            If txtEndereco.Enabled Then
                txtEndereco.Focus()
            Else
                txtNumero.Focus()
            End If

        Catch ex As Exception
            ' The catch path re-enables the form and closes the status bar, so a failed lookup
            ' does not leave the form disabled.
            Enabled = True
            funcoesLocais.FocaFormulario(Me)
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Passing True enables street, district and city; passing False locks them.
    ''' </summary>
    Public Sub OcultaCamposConsultadosEndereco(ByVal habilitar As Boolean)
        Try
            txtEndereco.Enabled = habilitar
            txtBairro.Enabled = habilitar
            txtCidade.Enabled = habilitar

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the address text, the IBGE code and the map labels. The fee is cleared only in the
    ''' POR_CONFIGURACAO fee mode; every other mode keeps the fee already shown.
    ''' </summary>
    Public Sub LimpaCamposEndereco()
        Try
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            lblIbge.Text = ""

            lblLatitude.Text = ""
            lblLongitude.Text = ""
            lblDistancia.Text = ""
            lblTempo.Text = ""

            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig

                Case MireVel.DeliveryOpcaoTaxaConfig.POR_CONFIGURACAO
                    txtTaxa.Text = ""
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_BAIRRO
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_KILOMETRAGEM
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_PONTO_ENTREGA
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_LINHA_RETA
            End Select

            ' The cleared address fields are left editable.
            OcultaCamposConsultadosEndereco(True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the fee and saves the customer from the form fields. It returns early, without
    ''' saving or closing, on any failed check or a "No" answer. On success it copies the record
    ''' into cadastro.Cliente, calls its GravaCliente, optionally registers the customer in the
    ''' loyalty service, and closes the form.
    ''' </summary>
    Public Sub GravaCliente()
        Try
            If ValidaCampos() = False Then
                Exit Sub
            End If

            ' A non-numeric fee cannot be saved. jaValidouEndereco is set so the next
            ' ValidaAreaAtendimento skips the out-of-area question and the missing-area warning,
            ' and the fee field is opened for manual entry.
            If Not IsNumeric(txtTaxa.Text) Then
                jaValidouEndereco = True
                MessageBox.Show("Informe a taxa de entrega manualmente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTaxa.Enabled = True
                txtTaxa.Focus()
                Exit Sub
            End If

            If CDec(txtTaxa.Text) < 0 Then
                MessageBox.Show("Taxa inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_CONFIGURACAO, MireVel.DeliveryOpcaoTaxaConfig.POR_BAIRRO, MireVel.DeliveryOpcaoTaxaConfig.POR_KILOMETRAGEM
                    ' In these three fee modes a zero fee needs confirmation. The default button
                    ' is No, so pressing Enter cancels and returns focus to the fee field.
                    If CDec(txtTaxa.Text) = 0 Then
                        If MessageBox.Show("Valor da taxa zero você confirma!", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            txtTaxa.Focus()
                            Exit Sub
                        End If

                    End If

                Case MireVel.DeliveryOpcaoTaxaConfig.POR_PONTO_ENTREGA

                Case MireVel.DeliveryOpcaoTaxaConfig.POR_LINHA_RETA

            End Select

            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_CONFIGURACAO
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_BAIRRO
                    ' In POR_BAIRRO mode, a fee below the configured default needs confirmation
                    ' and is written to the system log. For example, with a default of 8.00 and a
                    ' typed fee of 5.00, the log records both amounts and the customer's name and
                    ' phone.
                    If CDec(txtTaxa.Text) < configuracao.Geral.DeliveryValorTaxa Then
                        If MessageBox.Show("O valor da taxa deste cliente está inferior a taxa padrão no sistema, você deseja continuar assim mesmo?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                        cadastro.Operadores.GravaLogSistema("Alteração de Taxa Delivery Cliente: " & txtNome.Text & " Telefone: " & txtTelefone.Text & " " & vbNewLine & "Taxa Padrão R$ " & utilitarios.FormataMoedaBrasil(configuracao.Geral.DeliveryValorTaxa, True, 2) & vbNewLine & "Taxa Informada R$ " & utilitarios.FormataMoedaBrasil(CDec(txtTaxa.Text), True, 2), GwCadastro.OperacoesFormularioEnum.Alteracao, GwCadastro.SetorOperacaoLogEnum.Cadastros, 0, 0)
                    End If
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_KILOMETRAGEM

            End Select

            ' For an existing customer the stored record is reloaded into cadastro.Cliente first.
            ' Fields this form does not set, such as SexoCadastrados and OndeConheceu, then keep
            ' their stored values. A failed load aborts the save.
            If codigoCliente > 0 Then
                cadastro.Cliente.CodigoCliente = codigoCliente

                If Not cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.Codigo) Then
                    MessageBox.Show("Não foi possível carregar os dados do cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtNome.Focus()
                    Exit Sub
                Else
                    cadastro.Cliente.Nome = ""
                    cadastro.Cliente.Sobrenome = ""
                    cadastro.Cliente.NomeCompleto = ""
                End If
            End If
            ' The name parts are cleared on both paths because they are rebuilt from txtNome
            ' below.
            cadastro.Cliente.Nome = ""
            cadastro.Cliente.Sobrenome = ""
            cadastro.Cliente.NomeCompleto = ""

            ' The name is split on single spaces. "Ana Maria Souza" gives Nome "Ana" and Sobrenome
            ' "Maria Souza"; a one-word name gives Nome only and an empty Sobrenome.
            Dim nomeCliente As String() = Split(txtNome.Text, " ")

            cadastro.Cliente.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            cadastro.Cliente.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            cadastro.Cliente.TipoCliente = "FISICA"

            cadastro.Cliente.CodigoCliente = codigoCliente
            cadastro.Cliente.DddAtivo = txtDdd.Text
            cadastro.Cliente.TelefoneAtivo = txtTelefone.Text
            cadastro.Cliente.DddPesquisa = txtDdd.Text
            cadastro.Cliente.TelefonePesquisa = txtTelefone.Text
            cadastro.Cliente.ClienteFidelidade = chkFidelidadeAtivo.Checked
            ' NomeCompleto is stored without accents, while Nome and Sobrenome come from the raw
            ' text.
            cadastro.Cliente.NomeCompleto = utilitarios.RemoveAcentuacao(txtNome.Text, False, True, 0L, False, False, False, False, False)
            If nomeCliente.Length > 1 Then
                For k As Integer = 0 To nomeCliente.Length - 1
                    If k = 0 Then
                        cadastro.Cliente.Nome = nomeCliente(k)
                    Else
                        If cadastro.Cliente.Sobrenome = "" Then
                            cadastro.Cliente.Sobrenome = nomeCliente(k)
                        Else
                            cadastro.Cliente.Sobrenome += " " & nomeCliente(k)
                        End If
                    End If
                Next
            Else
                cadastro.Cliente.Nome = nomeCliente(0)
                cadastro.Cliente.Sobrenome = ""
            End If
            cadastro.Cliente.CpfCnpj = txtCpf.Text
            cadastro.Cliente.Email = txtEmail.Text
            If IsDate(dtpAniversario.EditValue) Then
                cadastro.Cliente.Aniversario = dtpAniversario.EditValue
            Else
                cadastro.Cliente.Aniversario = ""
            End If

            cadastro.Cliente.ValorTaxaEntrega = txtTaxa.Text
            cadastro.Cliente.EnderecoAtivoCep = txtCep.Text
            cadastro.Cliente.EnderecoAtivoEndereco = utilitarios.RemoveAcentuacao(txtEndereco.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Cliente.EnderecoAtivoNumero = txtNumero.Text
            cadastro.Cliente.EnderecoAtivoComplemento = utilitarios.RemoveAcentuacao(txtComplemento.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Cliente.EnderecoAtivoBairro = utilitarios.RemoveAcentuacao(txtBairro.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Cliente.EnderecoAtivoCidade = utilitarios.RemoveAcentuacao(txtCidade.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Cliente.EnderecoAtivoCodigoMunicipio = lblIbge.Text
            cadastro.Cliente.EnderecoAtivoLatitude = lblLatitude.Text
            cadastro.Cliente.EnderecoAtivoLongitude = lblLongitude.Text
            ' The distance is parsed from the label text. "3.5 km" becomes "3,5" and then 3.5.
            ' "850 m" becomes 850 and is divided by 1000, giving 0.85. An empty label gives 0. The
            ' dot is swapped for a comma before CDbl, so the parse matches a comma-decimal
            ' culture.
            cadastro.Cliente.EnderecoAtivoDistancia = CDbl(IIf(lblDistancia.Text <> "", Replace(Replace(lblDistancia.Text.Replace(" m", ""), " km", ""), ".", ","), 0)) / If(lblDistancia.Text.EndsWith(" m"), 1000, 1)
            cadastro.Cliente.EnderecoAtivoDistanciaTexto = lblDistancia.Text

            ' The address list is replaced by one active address built from the form. State and UF
            ' are taken from the first licensed client's address, and these fields use the raw
            ' text rather than the accent-stripped copies above.
            cadastro.Cliente.Endereco = New List(Of GwCadastro.cls_cliente_endereco)
            With cadastro.Cliente.Endereco
                .Add(New GwCadastro.cls_cliente_endereco With {
                    .Ativo = True,
                    .Bairro = txtBairro.Text,
                    .Cep = txtCep.Text,
                    .Cidade = txtCidade.Text,
                    .CodigoMunicipio = lblIbge.Text,
                    .Complemento = txtComplemento.Text,
                    .Distancia = CDbl(IIf(lblDistancia.Text <> "", Replace(Replace(lblDistancia.Text.Replace(" m", ""), " km", ""), ".", ","), 0)) / If(lblDistancia.Text.EndsWith(" m"), 1000, 1),
                    .DistanciaTexto = lblDistancia.Text,
                    .Endereco = txtEndereco.Text,
                    .Estado = licenca.Cliente(0).Endereco.Estado,
                    .Latitude = lblLatitude.Text,
                    .Longitude = lblLongitude.Text,
                    .Numero = txtNumero.Text,
                    .Referencia = "",
                    .Uf = licenca.Cliente(0).Endereco.Estado,
                    .ValorTaxaEntrega = CDbl(txtTaxa.Text)
                    })
            End With

            ' Empty sex and "where they heard of us" values default to "Não Informado"; for an
            ' existing customer, stored values survive because of the reload above.
            cadastro.Cliente.SexoCadastrados = IIf(String.IsNullOrEmpty(cadastro.Cliente.SexoCadastrados), "Não Informado", cadastro.Cliente.SexoCadastrados)
            cadastro.Cliente.OndeConheceu = IIf(String.IsNullOrEmpty(cadastro.Cliente.OndeConheceu), "Não Informado", cadastro.Cliente.OndeConheceu)

            ' The code returned by the save is written back to cadastro.Cliente.CodigoCliente.
            cadastro.Cliente.CodigoCliente = cadastro.Cliente.GravaCliente

            'GRAVA NO FIDELIDADE
            Dim cls_fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade
            Dim clientefide As New GwFidelidadeDll.Models.GwClienteModel

            ' The loyalty registration has its own Try, so a failure there is logged but Fechar
            ' still runs and the customer save stands.
            Try
                If chkFidelidadeAtivo.Checked Then

                    clientefide.idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    clientefide.NomeCliente = cadastro.Cliente.NomeCompleto
                    clientefide.DDD = cadastro.Cliente.DddPesquisa
                    clientefide.Telefone = cadastro.Cliente.TelefonePesquisa
                    clientefide.CpfCnpj = cadastro.Cliente.CpfCnpj
                    ' The street, number and complement are joined with ", ", for example "Rua A,
                    ' 10, Apto 2".
                    clientefide.Endereco = cadastro.Cliente.EnderecoAtivoEndereco + ", " + cadastro.Cliente.EnderecoAtivoNumero + ", " + cadastro.Cliente.EnderecoAtivoComplemento
                    clientefide.Cep = cadastro.Cliente.EnderecoAtivoCep
                    clientefide.Bairro = cadastro.Cliente.EnderecoAtivoBairro
                    clientefide.Cidade = cadastro.Cliente.EnderecoAtivoCidade
                    clientefide.Estado = cadastro.Cliente.EnderecoAtivoUf
                    clientefide.Email = cadastro.Cliente.Email

                    ' The service's response message is shown either way; the icon depends on
                    ' whether CadastrarCliente returned True.
                    If cls_fidelidade.CadastrarCliente(clientefide, True) Then
                        MessageBox.Show(" " & cls_fidelidade.gwResponseJson.mensagem, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(" " & cls_fidelidade.gwResponseJson.mensagem, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If

            Catch ex As Exception
                funcoesLocais.GravaErroGeral(ex, True)
            End Try

            ' Reached only when nothing above threw an exception; an exception skips closing and
            ' leaves the form open with its data.
            Fechar()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub VerificaConexaoWeb()
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer search dialog unless the search button is disabled or a customer is
    ''' already loaded. The search form is created once and reused.
    ''' </summary>
    Public Sub ProcuraCliente()
        Try
            If Not btnProcuraCliente.Enabled Then Exit Sub
            If codigoCliente > 0 Then Exit Sub
            If IsNothing(form_cliente_consulta) Then
                form_cliente_consulta = New GwCadastro.frm_clientes_pesquisa
            End If


            ' The selection is reset to 0 before showing the dialog, so a dialog closed without a
            ' choice leaves 0 and nothing is loaded.
            form_cliente_consulta.codigoSelecionado = 0
            form_cliente_consulta.ShowDialog()

            If form_cliente_consulta.codigoSelecionado > 0 Then
                codigoCliente = form_cliente_consulta.codigoSelecionado
                CarregaDadosCliente()
            End If



        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the customer given by codigoCliente into cadastro.Cliente and copies it to the form;
    ''' with codigoCliente 0 it does nothing.
    ''' </summary>
    Public Sub CarregaDadosCliente()
        Try
            If codigoCliente > 0 Then
                cadastro.Cliente.CodigoCliente = codigoCliente

                If Not cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.Codigo) Then
                    ' On a failed load codigoCliente returns to 0, so a later save treats the
                    ' entry as a new customer.
                    codigoCliente = 0
                    MessageBox.Show("Não foi possível carregar os dados do cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtNome.Focus()
                    Exit Sub
                End If

                txtNome.Text = cadastro.Cliente.NomeCompleto
                txtCpf.Text = cadastro.Cliente.CpfCnpj
                If IsDate(cadastro.Cliente.Aniversario) Then
                    dtpAniversario.EditValue = CDate(cadastro.Cliente.Aniversario)
                Else
                    dtpAniversario.EditValue = ""
                End If
                txtCep.Text = cadastro.Cliente.EnderecoAtivoCep
                txtEndereco.Text = cadastro.Cliente.EnderecoAtivoEndereco
                txtNumero.Text = cadastro.Cliente.EnderecoAtivoNumero
                txtComplemento.Text = cadastro.Cliente.EnderecoAtivoComplemento
                txtBairro.Text = cadastro.Cliente.EnderecoAtivoBairro
                txtCidade.Text = cadastro.Cliente.EnderecoAtivoCidade
                ' The stored fee is shown formatted as Brazilian currency with two decimals.
                txtTaxa.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.ValorTaxaEntrega, True, 2)
                lblIbge.Text = cadastro.Cliente.EnderecoAtivoCodigoMunicipio
                lblLatitude.Text = cadastro.Cliente.EnderecoAtivoLatitude
                lblLongitude.Text = cadastro.Cliente.EnderecoAtivoLongitude
                lblDistancia.Text = cadastro.Cliente.EnderecoAtivoDistancia
                lblTempo.Text = cadastro.Cliente.EnderecoAtivoDistanciaTexto
                lblTempoComTransito.Text = ""

                chkFidelidadeAtivo.Checked = cadastro.Cliente.ClienteFidelidade

                ' The loaded address fields stay editable, unlike after a postal-code lookup.
                OcultaCamposConsultadosEndereco(True)
                txtNome.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the loyalty service whether the licensed store has loyalty enabled, and shows or hides
    ''' the loyalty checkbox's layout item to match.
    ''' </summary>
    Public Sub HabilidadoFidelidade()
        Try

            Dim cls_fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade
            If cls_fidelidade.HabilitadoFidelidade(licenca.Cliente(0).DadosFiscais.IdLoja) Then

                lciFidelidadeAtivo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Else
                lciFidelidadeAtivo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the service area, applies the fee rules for the configured mode, then calls
    ''' GravaCliente. It returns False when the user declines an out-of-area customer or when an
    ''' exception is caught. Otherwise it returns True once GravaCliente returns, even if
    ''' GravaCliente stopped early without saving.
    ''' </summary>
    Public Function ValidaAreaAtendimento() As Boolean
        Try

            ' The configuration is reloaded first, so the service-area points and fee mode reflect
            ' current settings.
            configuracao.ObterConfiguracao(0L)
            If configuracao.Geral.DeliveryPontosAreaAtendimento.Rows.Count > 0 Then

                ' The area check runs only when service-area points are configured. Outside the
                ' area, the map is refreshed and, unless jaValidouEndereco is set, the user is
                ' asked whether to continue.
                If Not VerificaPontoDentroDoPoligano() Then
                    mcMapa.Refresh()

                    If Not jaValidouEndereco Then

                        If MessageBox.Show("Cliente fora da arêa de atendimento, você deseja continuar com o atendimento?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Return False
                        End If

                        Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig

                            Case MireVel.DeliveryOpcaoTaxaConfig.POR_CONFIGURACAO
                            Case MireVel.DeliveryOpcaoTaxaConfig.POR_BAIRRO
                                ' In POR_BAIRRO mode the user may clear the fee and enter it by
                                ' hand for an out-of-area customer.
                                If MessageBox.Show("Você deseja alterar o valor da taxa de entrega para este cliente?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                                    txtTaxa.Text = ""
                                    txtTaxa.Enabled = True
                                End If
                            Case MireVel.DeliveryOpcaoTaxaConfig.POR_KILOMETRAGEM

                            Case MireVel.DeliveryOpcaoTaxaConfig.POR_PONTO_ENTREGA

                            Case MireVel.DeliveryOpcaoTaxaConfig.POR_LINHA_RETA
                        End Select

                    End If
                End If
            End If

            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                Case MireVel.DeliveryOpcaoTaxaConfig.POR_CONFIGURACAO
                    ' In POR_CONFIGURACAO mode a non-numeric fee opens the fee field. The
                    ' missing-area warning is shown only when no area is configured and the
                    ' address has not already been validated.
                    If Not IsNumeric(txtTaxa.Text) Then
                        txtTaxa.Enabled = True
                    End If

                    If configuracao.Geral.DeliveryPontosAreaAtendimento.Rows.Count = 0 And
                        Not jaValidouEndereco Then
                        MessageBox.Show("Arêa de atendimento não foi informada, necessário informar a taxa manualmente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Case MireVel.DeliveryOpcaoTaxaConfig.POR_BAIRRO

                Case MireVel.DeliveryOpcaoTaxaConfig.POR_KILOMETRAGEM
                    ' In POR_KILOMETRAGEM mode the fee is computed from distance; if that yields
                    ' no numeric value, the field is opened for manual entry.
                    ObtemTaxaPorKilometragem()
                    If Not IsNumeric(txtTaxa.Text) Then
                        txtTaxa.Enabled = True
                    End If

                Case MireVel.DeliveryOpcaoTaxaConfig.POR_PONTO_ENTREGA

                Case MireVel.DeliveryOpcaoTaxaConfig.POR_LINHA_RETA

            End Select

            ' GravaCliente still performs its own fee checks and may return without saving.
            GravaCliente()

            Return True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
#End Region

End Class
