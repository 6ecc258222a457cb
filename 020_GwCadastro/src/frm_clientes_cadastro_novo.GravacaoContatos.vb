' Handles the customer form's save, delete and tab-change actions, and the routines that save the
' main customer record and its extra phone contacts. GravarCliente copies the main tab's controls
' into the shared cadastro.Cliente object and a single address, saves them, and writes the
' returned code into txtCodigo. The contact grid, contact save and customer delete then read
' txtCodigo as the customer key, so a customer must be saved or loaded before those steps do
' anything. Every routine wraps its body in Try/Catch and hands exceptions to
' utilitarios.GravaErroGeral. Option Compare Text makes the = comparisons on combo text below
' case-insensitive.
Option Compare Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Camera
Imports MireVel
Imports GwEnum.Enumeradores
Imports GwFidelidadeDll

Partial Public Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the tab changes: it relabels the F6 delete button for the chosen tab and focuses
    ''' that tab's first field, or opens a new pendura group on the groups tab; any other tab leaves
    ''' the caption as it was.
    ''' </summary>
    Public Sub SelecaoDaAba()
        Try

            If tabPnlCadastroClientes.SelectedTabPage Is tabCadastroRapido Then
                btnExcluir.Caption = "Excluir Cliente" & vbNewLine & "(F6)"
                cmbPessoa.Focus()
            ElseIf tabPnlCadastroClientes.SelectedTabPage Is tabCadastroContatos Then
                btnExcluir.Caption = "Excluir Contato" & vbNewLine & "(F6)"
                cmbTipoContatosAdicionais.Focus()
            ElseIf tabPnlCadastroClientes.SelectedTabPage Is tabCadastroEnderecos Then
                btnExcluir.Caption = "Excluir Endereço" & vbNewLine & "(F6)"
                txtCepEnderecosAdicionais.Focus()
            ElseIf tabPnlCadastroClientes.SelectedTabPage Is tabGruposPenduras Then
                NovoGrupoPendura()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the delete command to the routine for the visible tab. Only one tab can be selected,
    ''' so at most one branch runs, and tabs other than these three ignore the command.
    ''' </summary>
    Public Sub Excluir()
        Try
            If tabPnlCadastroClientes.SelectedTabPage Is tabCadastroRapido Then
                ExcluirCliente()
            End If

            If tabPnlCadastroClientes.SelectedTabPage Is tabCadastroContatos Then
                ExcluirContato()
            End If

            If tabPnlCadastroClientes.SelectedTabPage Is tabCadastroEnderecos Then
                ExcluirEndereco()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' The pendura limit tab also saves the whole customer, because its limit, company and group
    ''' fields are read by GravarCliente as part of the customer record.
    ''' </summary>
    Public Sub Gravar()
        Try
            If tabPnlCadastroClientes.SelectedTabPage Is tabCadastroRapido Or tabPnlCadastroClientes.SelectedTabPage Is tabLimitePendura Then
                GravarCliente()
            End If
            If tabPnlCadastroClientes.SelectedTabPage Is tabCadastroContatos Then
                GravarContatoAdicional()
            End If
            If tabPnlCadastroClientes.SelectedTabPage Is tabCadastroEnderecos Then
                GravarEnderecoAdicional()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the shared touch keyboard form once, bound to this form, and reuses it on later
    ''' calls; TopLevel is cleared before Show so it is not opened as its own top-level window.
    ''' </summary>
    Public Sub CarregaTecladoTouch()
        Try
            If IsNothing(mdl_formularios.form_teclado_alfanumerico) Then mdl_formularios.form_teclado_alfanumerico = New GwCadastro.frm_teclado_alfanumerico(Me)
            mdl_formularios.form_teclado_alfanumerico.TopLevel = False
            mdl_formularios.form_teclado_alfanumerico.Show()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    Public Sub EnviacampoTecladoNumerico(sender As Object, Optional apenasNumeros As Boolean = False, Optional campoMoeda As Boolean = False)
        Try
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Declared outside the Try so both the normal path and the Catch can release the address
    ''' object.
    ''' </summary>
    Public Sub GravarCliente()
        Dim objEndCliente As New cls_cliente_endereco
        Try
            ' A disabled save button means the form is not in a savable state, so the routine
            ' stops silently; this matters when it is reached by a shortcut rather than a click.
            If Not btnGravar.Enabled Then
                objEndCliente = Nothing
                Exit Sub
            End If

            Dim Endereco As String = ""
            Dim Numero As String = ""

            If Not ValidaCampos() Then
                Exit Sub
            End If

            ' Edit mode asks for confirmation; vbDefaultButton2 makes No the default, so pressing
            ' Enter cancels without saving.
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                If MsgBox("Deseja alterar os dados deste usuário?", vbYesNo + vbQuestion + vbDefaultButton2, "Cydarel") = vbNo Then
                    MsgBox("Nenhuma alteração foi realizada.", vbInformation, "Cydarel")
                    Exit Sub
                End If
            End If

            ' A natural person's full name is split by FormataNomeCompleto into first name (False)
            ' and surname (True); a company stores its trade name in Nome and its legal name in
            ' Sobrenome.
            If TipoPessoa = TipoPessoaEnum.FISICA Then
                cadastro.Cliente.Nome = FormataNomeCompleto(False)
                cadastro.Cliente.Sobrenome = FormataNomeCompleto(True)
            ElseIf TipoPessoa = TipoPessoaEnum.JURIDICA Then
                cadastro.Cliente.Nome = txtNome.Text
                cadastro.Cliente.Sobrenome = txtRazao.Text
            End If

            ' IIf turns a blank or non-numeric entry into 0, so "abc" is stored as 0 while "150"
            ' passes through as text for the property to convert.
            cadastro.Cliente.LimitePendura = IIf(IsNumeric(txtLimitePessoal.Text), txtLimitePessoal.Text, 0)
            cadastro.Cliente.CodigoEmpresaPendura = IIf(IsNumeric(txtCodigoEmpresa.Text), txtCodigoEmpresa.Text, 0)
            cadastro.Cliente.RazaoSocialEmpresaPendura = lblFantasiaEmpresa.Text
            cadastro.Cliente.GrupoPendura = cboGruposPenduras.Text
            cadastro.Cliente.CodigoOperador = CodigoOperadorLogado
            cadastro.Cliente.NomeOperador = NomeOperadorLogado
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Backslashes in the path returned by SalvarFoto become forward slashes, so
            ' "C:\fotos\12.jpg" is stored as "C:/fotos/12.jpg".
            cadastro.Cliente.CaminhoFoto = Replace(SalvarFoto(), "\", "/")
            ' The code is set only when numeric; a blank code leaves whatever CodigoCliente the
            ' shared object already held.
            If IsNumeric(txtCodigo.Text) Then
                cadastro.Cliente.CodigoCliente = CInt(txtCodigo.text)
            End If

            cadastro.Cliente.NumeroIdentificacao = txtNumeroIdentificacao.Text
            cadastro.Cliente.CpfCnpj = txtCpf.EditValue
            cadastro.Cliente.Biometria = lblBiometria.Text
            cadastro.Cliente.InscricaoEstadual = txtInscricaoEstadual.Text
            cadastro.Cliente.InscricaoMunicipal = txtInscricaoMunicipal.Text
            cadastro.Cliente.InscricaoEstadualSt = txtInscricaoEstadualSt.Text
            cadastro.Cliente.Desabilitado = chkDesabilitado.Checked
            cadastro.Cliente.ConsumidorFinal = chkConsumidorFinal.Checked
            cadastro.Cliente.ClienteFidelidade = chkClienteFidelidade.Checked
            ' The combo's display text is looked up in the dictionary to get the stored indicator;
            ' text missing from the dictionary raises an exception, which the Catch logs, and
            ' nothing is saved.
            Dim listaIndicadorIE As Dictionary(Of String, String) = cadastro.Cliente.IndicadorIeLista(True)
            cadastro.Cliente.IndicadorIE = listaIndicadorIE(cmbIndicadorIE.Text)
            cadastro.Cliente.Sexo = cadastro.Cliente.ObtemSexoRetornoVariavel(cmbTitulo.Text)
            cadastro.Cliente.TipoCliente = cmbPessoa.Text
            If dtPckAniversario.Text <> "" Then cadastro.Cliente.Aniversario = dtPckAniversario.Text

            ' A blank or non-numeric area code is replaced with the store's fixed-line area code
            ' from the license and written back into the box so the user sees the value that is
            ' saved.
            If IsNumeric(txtDddContato.Text) Then
            Else
                txtDddContato.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            End If

            cadastro.Cliente.DddPesquisa = txtDddContato.Text
            cadastro.Cliente.TelefonePesquisa = txtTelefoneContato.EditValue
            ' The contact name falls back to the customer name when left blank; either way accents
            ' are stripped.
            If txtNomeContato.Text <> "" Then cadastro.Cliente.NomeContato = utilitarios.RemoveAcentuacao(txtNomeContato.Text, False, True, 0L, False, False, False, False, False)
            If txtNomeContato.Text = "" Then cadastro.Cliente.NomeContato = utilitarios.RemoveAcentuacao(txtNome.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Cliente.RamalContato = txtRamalContato.text
            cadastro.Cliente.Email = RemoveCaracteres(txtEmailContato.Text, True)
            cadastro.Cliente.RedeSocial = utilitarios.RemoveAcentuacao(txtRedeSocialContato.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Cliente.TipoContato = cmbTipoContato.Text

            ' Builds the one address saved with the customer. Street and number default to "" when
            ' empty, while the other optional fields keep the address object's own defaults.
            objEndCliente.Cep = txtCep.EditValue
            If txtEndereco.Text <> "" Then Endereco = utilitarios.RemoveAcentuacao(txtEndereco.Text, False, True, 0L, False, False, False, False, False)
            If txtNumero.Text <> "" Then Numero = utilitarios.RemoveAcentuacao(txtNumero.Text, False, True, 0L, False, False, False, False, False)
            objEndCliente.Endereco = Endereco
            objEndCliente.Numero = Numero
            If txtReferencia.Text <> "" Then objEndCliente.Referencia = utilitarios.RemoveAcentuacao(txtReferencia.Text, False, True, 0L, False, False, False, False, False)
            If txtComplemento.Text <> "" Then objEndCliente.Complemento = utilitarios.RemoveAcentuacao(txtComplemento.Text, False, True, 0L, False, False, False, False, False)
            If txtBairro.Text <> "" Then objEndCliente.Bairro = utilitarios.RemoveAcentuacao(txtBairro.Text, False, True, 0L, False, False, False, False, False)
            If txtCidade.Text <> "" Then objEndCliente.Cidade = utilitarios.RemoveAcentuacao(txtCidade.Text, False, True, 0L, False, False, False, False, False)
            objEndCliente.CodigoMunicipio = txtCodigoMunicipio.Text
            ' The delivery fee is assigned only when something was typed, so a blank box keeps the
            ' address object's default.
            If txtValorTaxa.Text <> "" Then objEndCliente.ValorTaxaEntrega = txtValorTaxa.Text
            ' The single state combo fills both the state and the UF field.
            objEndCliente.Estado = cmbEstado.Text
            objEndCliente.Uf = cmbEstado.Text
            objEndCliente.Ativo = chkEnderecoAtivo.Checked
            ' The address list is created if missing and cleared on every save, so the customer is
            ' saved with exactly this one address.
            If (IsNothing(cadastro.Cliente.Endereco)) Then
                cadastro.Cliente.Endereco = New List(Of cls_cliente_endereco)
            End If
            cadastro.Cliente.Endereco.Clear()
            cadastro.Cliente.Endereco.Add(objEndCliente)
            ' GravaCliente returns the customer code; putting it in txtCodigo is what lets the
            ' contact grid and later saves find this customer.
            txtCodigo.text = cadastro.Cliente.GravaCliente()

            Dim gwFidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade

            Dim gwCliente As New GwFidelidadeDll.Models.GwClienteModel
            ' Loyalty registration runs only when the box is checked and happens after the local
            ' save. A failure here shows the service's message but does not undo the customer
            ' already saved.
            If chkClienteFidelidade.Checked Then
                gwCliente.idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                gwCliente.NomeCliente = cadastro.Cliente.NomeCompleto
                gwCliente.DDD = cadastro.Cliente.DddPesquisa
                gwCliente.Telefone = cadastro.Cliente.TelefonePesquisa
                gwCliente.CpfCnpj = cadastro.Cliente.CpfCnpj
                ' Joins street, number and complement with commas, for example "Rua A", "10",
                ' "Apto 2" gives "Rua A, 10, Apto 2".
                gwCliente.Endereco = objEndCliente.Endereco + ", " + objEndCliente.Numero + ", " + objEndCliente.Complemento
                gwCliente.Cep = objEndCliente.Cep
                gwCliente.Bairro = objEndCliente.Bairro
                gwCliente.Email = cadastro.Cliente.Email
                gwCliente.Estado = objEndCliente.Uf
                gwCliente.Cidade = objEndCliente.Cidade
                If gwFidelidade.CadastrarCliente(gwCliente, True) Then
                    MessageBox.Show("Cadastro realizado com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(gwFidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            ' After an insert, Yes clears the form for another customer. No switches to edit mode
            ' and loads both grids for the new code. After an edit, PreencheCampos reloads the
            ' fields from the saved record.
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                If MsgBox("Inserção realizadas com sucesso! Deseja gravar mais clientes?", vbYesNo + vbQuestion + vbDefaultButton2, "Cydarel") = vbYes Then
                    Call Novo()
                Else
                    AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
                    CarregaGridContatosAdicionais()
                    CarregaGridEnderecosAdicionais()
                End If
            ElseIf acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                PreencheCampos(Nothing)
                MsgBox("Alteração Realizada com Sucesso!", vbInformation, "Cydarel")
            End If
            objEndCliente = Nothing

        Catch ex As Exception
            objEndCliente = Nothing
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao is the Name of the button that was pressed, so one routine serves the add, webcam and
    ''' remove buttons. Each branch changes only the picture control; cancelling the webcam dialog
    ''' or the removal prompt keeps the current image.
    ''' </summary>
    Public Sub FotoCliente(ByVal opcao As String)
        Try
            Dim takePicture As TakePictureDialog = New TakePictureDialog

            Select Case opcao
                Case btnAdicionarFoto.Name
                    pctEditFotoCliente.LoadImage()
                Case btnWebCam.Name
                    If takePicture.ShowDialog() = DialogResult.OK Then
                        pctEditFotoCliente.Image = takePicture.Image
                    End If
                Case btnRemoverFoto.Name
                    If MsgBox("Deseja excluir a foto do cliente?", vbYesNo + vbQuestion + vbDefaultButton2, "Cydarel") = vbYes Then
                        pctEditFotoCliente.Image = Nothing
                    End If
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends store, operator and customer code with the delete. On success it shows a message and
    ''' resets the form through Novo; on a False result nothing is shown.
    ''' </summary>
    Public Sub ExcluirCliente()
        Try
            If Not btnExcluir.Enabled Then Exit Sub
            If MsgBox("Deseja excluir este cliente?", vbYesNo + vbQuestion + vbDefaultButton2, "Cydarel") = vbNo Then
                Exit Sub
            End If
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Cliente.NomeOperador = NomeOperadorLogado
            cadastro.Cliente.CodigoOperador = CodigoOperadorLogado
            ' A non-numeric code makes CInt throw, and the Catch logs it before any delete is
            ' attempted.
            cadastro.Cliente.CodigoCliente = CInt(txtCodigo.Text)
            If cadastro.Cliente.ExcluirCliente() Then
                MsgBox("Cliente excluído com sucesso!", vbInformation, "Cydarel")
                Me.Novo()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the main tab's contact fields and also resets loyalty: the checkbox is unchecked and
    ''' the balance item is hidden with its text emptied. The type combo returns to its first entry.
    ''' </summary>
    Public Sub LimparCamposContato()
        Try
            cmbTipoContato.SelectedIndex = 0
            txtNomeContato.text = ""
            txtDddContato.text = ""
            txtTelefoneContato.text = ""
            txtRamalContato.text = ""
            txtEmailContato.text = ""
            txtRedeSocialContato.text = ""

            chkClienteFidelidade.Checked = False
            btnSaldo.Text = ""
            lciSaldoFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the address fields to their defaults: state "SP", address code 0, delivery fee 0 and
    ''' the active box unchecked.
    ''' </summary>
    Public Sub LimparCamposEndereco()
        Try
            txtCep.text = ""
            txtEndereco.text = ""
            txtNumero.text = ""
            txtComplemento.text = ""
            txtBairro.text = ""
            txtCidade.text = ""
            cmbRegiao.text = ""
            txtCodigoMunicipio.text = ""
            cmbEstado.text = "SP"
            txtCodigoEndereco.Text = 0
            chkEnderecoAtivo.Checked = False
            txtValorTaxa.text = 0
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' With no customer code (blank or "0") the grid keeps its current rows. Otherwise DataSource
    ''' is cleared first so the grid drops the old binding before it is bound to the freshly loaded
    ''' contacts.
    ''' </summary>
    Public Sub CarregaGridContatosAdicionais()
        Try
            If txtCodigo.Text = "" Or txtCodigo.Text = "0" Then
                Exit Sub
            End If
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = txtCodigo.text
            grdControlContatosAdicionais.DataSource = Nothing
            grdControlContatosAdicionais.DataSource = cadastro.Cliente.CarregaContatosDoClientePeloCodigo
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Extra contacts need a saved customer code; without one the user is sent back to the main tab
    ''' to create or pick a customer.
    ''' </summary>
    Public Sub GravarContatoAdicional()
        Try
            If Not IsNumeric(txtCodigo.Text) Or txtCodigo.Text = "0" Then
                MsgBox("Por favor insira um novo cliente, ou selecione um cliente válido!", vbExclamation, "Cydarel")
                tabPnlCadastroClientes.SelectedTabPage = tabCadastroRapido
                cmbPessoa.Focus()
                Exit Sub
            End If
            ' IsNumeric rejects blank text as well as letters, so both the area code and the
            ' number are required.
            If Not IsNumeric(txtDddContatosAdicionais.Text) Then
                MsgBox("DDD informado inválido!", vbExclamation, "Cydarel")
                txtDddContatosAdicionais.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtTelefoneContatosAdicionais.Text) Then
                MsgBox("Telefone informado inválido!", vbExclamation, "Cydarel")
                txtTelefoneContatosAdicionais.Focus()
                Exit Sub
            Else
                If txtTelefoneContatosAdicionais.Text <> "" Then
                    ' Minimum lengths depend on the type: Celular needs 9 digits, and the three
                    ' fixed-line types need 8. "Outros" only has to be numeric. For example, a
                    ' Celular "98765432" (8 digits) is rejected.
                    If cmbTipoContatosAdicionais.Text = "Celular" Then
                        If txtTelefoneContatosAdicionais.Text.Length < 9 Then
                            MsgBox("O número de celular deve possuir o mínimo 9 digitos!", vbExclamation, "Cydarel")
                            txtTelefoneContatosAdicionais.Focus()
                            Exit Sub
                        End If
                    Else
                        If cmbTipoContatosAdicionais.Text = "Comercial" Or cmbTipoContatosAdicionais.Text = "Residencial" Or cmbTipoContatosAdicionais.Text = "Principal" Then
                            If txtTelefoneContatosAdicionais.Text.Length < 8 Then
                                MsgBox("O número de telefone fixo deve possuir o mínimo de 8 digitos!", vbExclamation, "Cydarel")
                                txtTelefoneContatosAdicionais.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
            ' These assignments overwrite the contact properties GravarCliente filled from the
            ' main tab; GravarCliente sets them again from its own fields each time it runs. The
            ' grid is then reloaded to show the new contact.
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = CInt(txtCodigo.text)
            cadastro.Cliente.DddPesquisa = txtDddContatosAdicionais.text
            cadastro.Cliente.TelefonePesquisa = txtTelefoneContatosAdicionais.text
            cadastro.Cliente.TipoContato = cmbTipoContatosAdicionais.Text
            cadastro.Cliente.NomeContato = utilitarios.RemoveAcentuacao(txtNomeContatosAdicionais.text, False, True, 0L, False, False, False, False, False)
            cadastro.Cliente.RamalContato = txtRamalContatosAdicionais.text
            cadastro.Cliente.RedeSocial = txtRedeSocialContatosAdicionais.Text
            cadastro.Cliente.GravaContatoTelefonico()
            CarregaGridContatosAdicionais()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reacts only to the extra-contact type combo. Only Comercial shows the extension field. The
    ''' maximum lengths are Celular 9, Comercial 12, Residencial 8, Principal 12 and Outros 12, so
    ''' together with the save-time minimums a Celular must have exactly 9 digits and a Residencial
    ''' exactly 8. Any other text keeps the previous settings.
    ''' </summary>
    Public Sub AlteraCamposContatosAdicionais(ComboBox As ComboBoxEdit)
        Try
            If ComboBox.Equals(cmbTipoContatosAdicionais) Then
                Select Case cmbTipoContatosAdicionais.Text
                    Case "Celular"
                        lciTxtRamalContatosAdicionais.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        txtTelefoneContatosAdicionais.Properties.MaxLength = 9
                    Case "Comercial"
                        lciTxtRamalContatosAdicionais.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        txtTelefoneContatosAdicionais.Properties.MaxLength = 12
                    Case "Residencial"
                        lciTxtRamalContatosAdicionais.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        txtTelefoneContatosAdicionais.Properties.MaxLength = 8
                    Case "Principal"
                        lciTxtRamalContatosAdicionais.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        txtTelefoneContatosAdicionais.Properties.MaxLength = 12
                    Case "Outros"
                        lciTxtRamalContatosAdicionais.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        txtTelefoneContatosAdicionais.Properties.MaxLength = 12
                    Case Else
                End Select
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
End Class
