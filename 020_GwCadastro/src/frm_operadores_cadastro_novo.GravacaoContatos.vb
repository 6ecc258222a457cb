Option Compare Text

Imports DevExpress.XtraEditors
Imports GwOffice.EnumGw
Imports CytaRio


Partial Public Class frm_operadores_cadastro_novo
	Inherits XtraForm

	''' <summary>
	''' Fills the form only in ALTERAR mode, when cadastro.Operadores already holds a loaded
	''' operator. Any other mode switches the buttons to INSERIR and clears the form. If a step
	''' throws, the error is logged through GravaErroGeral and the fields after it keep their old
	''' values.
	''' </summary>
	Public Sub PreencheCampos()
		Try

			If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
				' Contacts are loaded first. CarregaGridContatos does nothing while
				' txtCodigoOperador is empty, so the grid follows the code already in the textbox,
				' not the one assigned below.
				CarregaGridContatos()
				' 01/01/2011 is the value Gravar stores for a blank date, so it is shown as an
				' empty picker rather than a real date. For example, an operator saved without a
				' dismissal date reads back as 01/01/2011, and dtpDataDispensa stays blank.
				If cadastro.Operadores.DataDispensa = CDate("01/01/2011") Then
					dtpDataDispensa.Text = Nothing
				Else
					dtpDataDispensa.Text = cadastro.Operadores.DataDispensa
				End If
				If cadastro.Operadores.DataNascimento = CDate("01/01/2011") Then
					dtpDataNascimento.Text = Nothing
				Else
					dtpDataNascimento.Text = cadastro.Operadores.DataNascimento
				End If
				If cadastro.Operadores.DataAdmissao = CDate("01/01/2011") Then
					dtpDateAdmissao.Text = Nothing
				Else
					dtpDateAdmissao.Text = cadastro.Operadores.DataAdmissao
				End If
				txtCodigoOperador.Text = cadastro.Operadores.CodigoOperador
				txtNome.Text = cadastro.Operadores.Nome
				txtSobreNome.Text = cadastro.Operadores.SobreNome
				cmbTipoContrato.Text = cadastro.Operadores.TipoContrato
				cmbPerfil.Text = cadastro.Operadores.Perfil
				cmbSetor.Text = cadastro.Operadores.SetorTrabalho
				txtPontos.Text = cadastro.Operadores.Pontos
				txtCep.Text = cadastro.Operadores.Cep
				txtEndereco.Text = cadastro.Operadores.Endereco
				txtNumero.Text = cadastro.Operadores.Numero
				txtComplemento.Text = cadastro.Operadores.Complemento
				txtBairro.Text = cadastro.Operadores.Bairro
				txtCidade.Text = cadastro.Operadores.Cidade
				cmbEstado.Text = cadastro.Operadores.Estado
				txtCarteira.Text = cadastro.Operadores.Carteira
				txtRg.Text = cadastro.Operadores.Rg
				txtCpf.Text = cadastro.Operadores.CPF
				txtCnh.Text = cadastro.Operadores.Cnh
				txtObservacao.Text = cadastro.Operadores.Observacao
				lblBiometria.Text = cadastro.Operadores.BiometriaNome
				cmbCargo.Text = cadastro.Operadores.Funcao
				' Salary is converted to Decimal before formatting, so a stored value that is not
				' numeric throws and skips the assignments that follow.
				txtSalario.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Operadores.Salario), True, 2)
				txtPlano1.Text = cadastro.Operadores.Plano1
				txtPlano2.Text = cadastro.Operadores.Plano2
				txtPlano3.Text = cadastro.Operadores.Plano3
				txtPlano4.Text = cadastro.Operadores.Plano4
				lblBiometria.Text = cadastro.Operadores.BiometriaNome
				cadastro.Operadores.CaminhoFoto = cadastro.Operadores.CaminhoFoto
				' Loads the photo into pctFotoFuncionario from CaminhoFoto. Gravar refuses to save
				' while this load is still in progress.
				cadastro.Operadores.CarregaFotoUsuario(pctFotoFuncionario)
				' Kept in a field so that Gravar can block saving a disabled operator.
				usuarioDesabilitado = cadastro.Operadores.Desabilitado
				' The contact inputs are cleared so a new contact starts blank. To edit an
				' existing contact, a grid row must be focused, which fills these inputs through
				' CarregaCamposContato.
				txtDddContato.Text = ""
				txtTelefoneContato.Text = ""
				txtRamalContato.Text = ""
				txtRedeSocial.Text = ""
				txtEmail.Text = ""
				txtSmtp.Text = ""
				txtSenhaSmtp.Text = ""
				chkAutenticacaoSmtp.Checked = False
				txtPortaSmtp.Text = ""
			Else
				AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
				LimparCampos(False)
			End If
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' The three dates are written to cadastro.Operadores after field validation but before the
	''' disabled-user and photo-loading checks. Those early exits therefore leave the dates changed
	''' but no other property.
	''' </summary>
	Public Sub Gravar()
		Try

			If VerificaCamposOperador() = False Then Exit Sub

			' A blank picker is stored as 01/01/2011, the marker that PreencheCampos turns back
			' into an empty field. The "2011/01/01" literal gives the same date the reader
			' compares against.
			If dtpDataNascimento.Text = "" Then
				cadastro.Operadores.DataNascimento = CDate("2011/01/01")
			Else
				cadastro.Operadores.DataNascimento = CDate(dtpDataNascimento.Text)
			End If
			If dtpDataDispensa.Text = "" Then
				cadastro.Operadores.DataDispensa = CDate("2011/01/01")
			Else
				cadastro.Operadores.DataDispensa = CDate(dtpDataDispensa.Text)
			End If
			If dtpDateAdmissao.Text = "" Then
				cadastro.Operadores.DataAdmissao = CDate("2011/01/01")
			Else
				cadastro.Operadores.DataAdmissao = CDate(dtpDateAdmissao.Text)
			End If
			' An empty points box is set to "0" on the textbox itself, so the later assignment to
			' Pontos never receives an empty string.
			If txtPontos.Text = "" Then
				txtPontos.Text = "0"
			End If
			' A disabled operator (flag 1, set by PreencheCampos) cannot be edited until it is
			' enabled again.
			If usuarioDesabilitado = 1 Then
				MsgBox("Operação não pode ser concluída!" & vbNewLine & "Habilite o usuário antes da alteração!", MsgBoxStyle.Exclamation, "Cydarel")
				Exit Sub
			End If
			If pctFotoFuncionario.LoadInProgress = True Then
				MsgBox("Aguarde carregando foto do operador, tente novamente após a imagem ser carregada!", MsgBoxStyle.Critical, "Cydarel")
				txtCodigoOperador.Focus()
				Exit Sub
			End If
			cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
			cadastro.Operadores.NomeCompleto = NomeOperadorLogado
			cadastro.Operadores.PerfilEditar = PerfilEditar
			cadastro.Operadores.PerfilGravar = PerfilGravar
			cadastro.Operadores.CodigoOperador = txtCodigoOperador.Text
			' Free-text fields go through RemoveAcentuacao with the same argument set before
			' storage. CEP, number, CPF, CNH, state and the combo values are copied as typed.
			cadastro.Operadores.Nome = utilitarios.RemoveAcentuacao(txtNome.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.SobreNome = utilitarios.RemoveAcentuacao(txtSobreNome.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.TipoContrato = cmbTipoContrato.Text
			cadastro.Operadores.PerfilOperadorCadastrado = cmbPerfil.Text
			cadastro.Operadores.SetorTrabalho = cmbSetor.Text
			cadastro.Operadores.Pontos = txtPontos.Text
			cadastro.Operadores.Cep = txtCep.Text
			cadastro.Operadores.Endereco = utilitarios.RemoveAcentuacao(txtEndereco.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Numero = txtNumero.Text
			cadastro.Operadores.Complemento = utilitarios.RemoveAcentuacao(txtComplemento.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Bairro = utilitarios.RemoveAcentuacao(txtBairro.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Cidade = utilitarios.RemoveAcentuacao(txtCidade.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Estado = cmbEstado.Text
			cadastro.Operadores.Carteira = utilitarios.RemoveAcentuacao(txtCarteira.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Rg = utilitarios.RemoveAcentuacao(txtRg.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.CPF = txtCpf.Text
			cadastro.Operadores.Cnh = txtCnh.Text
			cadastro.Operadores.Observacao = utilitarios.RemoveAcentuacao(txtObservacao.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Funcao = utilitarios.RemoveAcentuacao(cmbCargo.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Salario = txtSalario.Text
			cadastro.Operadores.Plano1 = utilitarios.RemoveAcentuacao(txtPlano1.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Plano2 = utilitarios.RemoveAcentuacao(txtPlano2.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Plano3 = utilitarios.RemoveAcentuacao(txtPlano3.Text, False, True, 0L, False, False, False, False, False)
			cadastro.Operadores.Plano4 = utilitarios.RemoveAcentuacao(txtPlano4.Text, False, True, 0L, False, False, False, False, False)
			' Backslashes in the path returned by SalvarFoto are doubled before storage. For
			' example, a\b becomes a\\b.
			cadastro.Operadores.CaminhoFoto = Replace(SalvarFoto(), "\", "\\")
			cadastro.Operadores.BiometriaNome = utilitarios.Biometria.Ocorrencia
			cadastro.Operadores.BiometriaCaminho = utilitarios.Biometria.CaminhoCompletoImagem
			' In ALTERAR mode the user must confirm, and answering No ends the method with nothing
			' saved. Contacts are saved first, and a failed contact save stops before
			' GravarOperador(True) runs.
			If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
				If MessageBox.Show("Deseja alterar este registro?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
					If EditarSalvarContato() = False Then
						Exit Sub
					End If
					cadastro.Operadores.GravarOperador(True)
					GravarLog("Foi alterado o cadastro do operador " & txtNome.Text & ", pelo operador " & CStr(NomeOperadorLogado), OperacoesFormularioEnum.ALTERAR, CInt(txtCodigoOperador.Text), 0)
					MsgBox("Registro alterado com sucesso!", vbInformation, "Cydarel")
				End If
			End If
			' CANCELAR and INSERIR both take the insert path, GravarOperador(False), with no
			' confirmation before saving. ALTERAR cannot match this condition, so one call saves
			' the operator at most once.
			If acaoFormulario = OperacoesFormularioEnum.CANCELAR Or acaoFormulario = OperacoesFormularioEnum.INSERIR Then
				If EditarSalvarContato() = False Then
					Exit Sub
				End If
				cadastro.Operadores.GravarOperador(False)
				' Yes clears the form for another record and keeps the INSERIR state. No switches
				' the buttons to ALTERAR so the same record can be edited next.
				If MessageBox.Show("Registro gravado com sucesso!" & vbNewLine & "Deseja gravar mais registros?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
					LimparCampos(False)
					txtCodigoOperador.Text = ""
					AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
				Else
					AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
				End If
				' The log runs after the prompt. It uses cadastro.Operadores.CodigoOperador
				' because the Yes branch may already have cleared txtCodigoOperador.
				GravarLog("Foi Inserido o cadastro do operador " & txtNome.Text & " pelo operador " & CStr(NomeOperadorLogado), OperacoesFormularioEnum.INSERIR, cadastro.Operadores.CodigoOperador, 0)
			End If
			txtCodigoOperador.Focus()
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' An empty code resets the buttons to CANCELAR and clears the fields. Otherwise the code is
	''' stored in CodigoOperadorCadastrado and VerificaEdicao decides what happens next.
	''' </summary>
	Public Sub VerificaSeUsuarioExiste()
		Try

			If Not (txtCodigoOperador.Text = "") Then
				CodigoOperadorCadastrado = txtCodigoOperador.Text
				VerificaEdicao()
			Else
				AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
				LimparCampos(False)
			End If
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' The grid is emptied first and rebound only when CarregaDadosContato returns rows. An
	''' operator with no contacts therefore shows an empty grid, not the previous operator's list.
	''' With an empty code the grid keeps its current content.
	''' </summary>
	Public Sub CarregaGridContatos()
		Try

			Dim dt As New DataTable
			If Not txtCodigoOperador.Text = "" Then
				grdControlContatos.DataSource = Nothing
				dt = cadastro.Operadores.CarregaDadosContato
				If dt.Rows.Count > 0 Then
					grdControlContatos.DataSource = dt
				End If
			End If
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' Copies the focused grid row into the contact inputs and keeps its id in idContato for later
	''' edits. When no row is focused, nothing changes.
	''' </summary>
	Public Sub CarregaCamposContato()
		Try
			Dim row As DataRow
			row = grdViewContatos.GetFocusedDataRow
			If Not IsNothing(row) Then
				' A profile that may insert but not edit gets the GRAVAR button state. Every other
				' combination gets ALTERAR.
				If PerfilGravar = True And PerfilEditar = False Then
					AcoesBotoesFormulario(OperacoesFormularioEnum.GRAVAR)
				Else
					AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
				End If
				idContato = CInt(row("id"))
				txtDddContato.Text = row("ddd")
				txtTelefoneContato.Text = row("telefone")
				txtRamalContato.Text = row("ramal")
				txtRedeSocial.Text = row("rede_social")
				txtEmail.Text = row("email")
				txtSmtp.Text = row("email_smtp")
				txtSenhaSmtp.Text = row("email_senha")
				chkAutenticacaoSmtp.Checked = CBool(row("email_requer_autenticacao"))
				txtPortaSmtp.Text = row("email_porta")
			End If
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' The contract-type and state lists are fixed. The profile list comes from
	''' CarregaComboPerfilUsuario, after cadastro.Operadores is loaded with the logged-in operator's
	''' store, profile, password, code and name. CodigoOperador and Nome are overwritten with the
	''' logged-in operator's values here, so they must be set again before any save.
	''' </summary>
	Public Sub CarregaCombos()
		Try
			Dim dt As New DataTable
			cmbTipoContrato.Properties.Items.Clear()
			cmbTipoContrato.Properties.Items.Add("CLT")
			cmbTipoContrato.Properties.Items.Add("TERCEIRIZADO")

			cadastro.Operadores.IdLoja = idLojaCadastro
			cadastro.Operadores.Perfil = perfilCadastroOperadorLogado
			cadastro.Operadores.SenhaOperadorCadastrado = senhaOperadorLogado
			cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
			cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
			cadastro.Operadores.Nome = NomeOperadorLogado
			dt = cadastro.Operadores.CarregaComboPerfilUsuario(True)
			cmbPerfil.Properties.Items.Clear()
			' A blank first item lets the profile be left unselected.
			cmbPerfil.Properties.Items.Add("")
			If dt.Rows.Count > 0 Then
				For i As Integer = 0 To dt.Rows.Count - 1
					cmbPerfil.Properties.Items.Add(dt.Rows(i)("nome_perfil"))
				Next
			End If
			cmbEstado.Properties.Items.Clear()
			' SP is set as the text before the items are added, so it is the state shown by
			' default.
			cmbEstado.Text = "SP"
			cmbEstado.Properties.Items.Add("AC")
			cmbEstado.Properties.Items.Add("AL")
			cmbEstado.Properties.Items.Add("AM")
			cmbEstado.Properties.Items.Add("AP")
			cmbEstado.Properties.Items.Add("BA")
			cmbEstado.Properties.Items.Add("CE")
			cmbEstado.Properties.Items.Add("DF")
			cmbEstado.Properties.Items.Add("ES")
			cmbEstado.Properties.Items.Add("GO")
			cmbEstado.Properties.Items.Add("MA")
			cmbEstado.Properties.Items.Add("MG")
			cmbEstado.Properties.Items.Add("MS")
			cmbEstado.Properties.Items.Add("MT")
			cmbEstado.Properties.Items.Add("PA")
			cmbEstado.Properties.Items.Add("PB")
			cmbEstado.Properties.Items.Add("PE")
			cmbEstado.Properties.Items.Add("PI")
			cmbEstado.Properties.Items.Add("PR")
			cmbEstado.Properties.Items.Add("RJ")
			cmbEstado.Properties.Items.Add("RN")
			cmbEstado.Properties.Items.Add("RO")
			cmbEstado.Properties.Items.Add("RR")
			cmbEstado.Properties.Items.Add("RS")
			cmbEstado.Properties.Items.Add("SC")
			cmbEstado.Properties.Items.Add("SE")
			cmbEstado.Properties.Items.Add("SP")
			cmbEstado.Properties.Items.Add("TO")
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' Needs PerfilExcluir and a Yes answer, and takes the contact id from the focused grid row.
	''' After deletion the grid is reloaded and the contact fields are cleared through
	''' LimparCampos(True).
	''' </summary>
	Public Sub Excluircontato()
		Try
			If PerfilExcluir = False Then
				MsgBox("Operador sem permissão para excluir!", vbExclamation, "Cydarel")
				Exit Sub
			End If
			If MsgBox("Deseja excluir o contato?", vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
				cadastro.Operadores.PerfilExcluir = PerfilExcluir
				Dim row As DataRow = grdViewContatos.GetFocusedDataRow
				cadastro.Operadores.IdContato = row("id")
				cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
				cadastro.Operadores.IdLoja = idLojaCadastro
				cadastro.Operadores.NomeCompleto = NomeOperadorLogado
				cadastro.Operadores.CodigoOperador = txtCodigoOperador.Text
				' The cash register number is read from the first client entry of the license data
				' and converted to Integer.
				cadastro.Operadores.NumeroDoCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
				cadastro.Operadores.DescricaoSetor = SetorCadastroContatoEnum.OPERADORES.ToString
				cadastro.Operadores.PerfilExcluir = PerfilExcluir
				cadastro.Operadores.ExcluirContato()
				CarregaGridContatos()
				LimparCampos(True)
			End If

		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' Operators cannot delete their own record. The typed code is compared numerically with
	''' CodigoOperadorLogado, so "007" matches 7.
	''' </summary>
	Public Sub ExcluirCadastro()
		Try

			If VerificaCamposOperador() = False Then Exit Sub

			If CodigoOperadorLogado = CDbl(txtCodigoOperador.Text) Then
				MsgBox("Não foi possível excluir registro!" + vbNewLine + "Operador do cadastro é o mesmo que o operador logado!", vbExclamation, "Cydarel")
				Exit Sub
			End If
			If MsgBox("Deseja excluir este cadastro?", vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
				cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
				cadastro.Operadores.PerfilExcluir = PerfilExcluir
				cadastro.Operadores.IdLoja = idLojaCadastro
				cadastro.Operadores.CodigoOperador = txtCodigoOperador.Text
				cadastro.Operadores.NomeCompleto = NomeOperadorLogado
				cadastro.Operadores.NumeroDoCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
				cadastro.Operadores.Excluir()
				LimparCampos(False)
				txtCodigoOperador.Text = ""
				txtCodigoOperador.Focus()
				MsgBox("Operador excluído com sucesso!", vbInformation, "Cydarel")
			End If
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' Blocks every key except digits 0-9 (Chr(48) to Chr(57)) and backspace (Chr(8)) by setting
	''' KeyChar to Nothing. With CampoMoeda set, a comma is also allowed. For example, typing "a" is
	''' dropped and "5" passes.
	''' </summary>
	Public Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
		Try

			If CampoMoeda = True Then
				If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) And e.KeyChar <> ","c Then
					e.KeyChar = Nothing
				End If
			Else
				If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
					e.KeyChar = Nothing
				End If
			End If
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
	''' <summary>
	''' Store and code are set before validation so the checks below use the typed operator. Unless
	''' the master user is active, the typed operator must load first. Then cadastro.Operadores is
	''' reloaded as the logged-in operator with the ALTERAR_SENHA permission, and VerificaPerfil
	''' decides whether the password form may open.
	''' </summary>
	Public Sub CadastrarsenhaUsuario()
		Try

			cadastro.Operadores.IdLoja = idLojaCadastro
			cadastro.Operadores.CodigoOperador = txtCodigoOperador.Text
			If VerificaCamposOperador() = False Then Exit Sub

			If ((cadastro.Operadores.UsuarioMasterAtivo) = False) Then
				' If loading the typed code returns False, the method ends before the permission
				' check.
				If cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) = False Then Exit Sub
				cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
				cadastro.Operadores.SetorPermissao = DescricaoPerfilEnum.ALTERAR_SENHA
				cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)
				cadastro.Operadores.VerificaPerfil(False)
				' After VerificaPerfil, PerfilVisualizar is the flag this method reads to grant
				' the password change.
				If cadastro.Operadores.PerfilVisualizar = False Then
					MsgBox("Você não possui permissão para alterar a senha!", vbExclamation, "Cydarel")
					Exit Sub
				End If
			End If

			' The password form is created once and reused on later calls. It receives the store,
			' permissions and both operator codes before ShowDialog, which blocks until the form
			' closes.
			If IsNothing(form_operadores_cadastro_senha) Then
				form_operadores_cadastro_senha = New frm_operadores_cadastro_senha()
			End If
			form_operadores_cadastro_senha.idLojaCadastro = idLojaCadastro
			form_operadores_cadastro_senha.PerfilEditar = cadastro.Operadores.PerfilEditar
			form_operadores_cadastro_senha.PerfilGravar = cadastro.Operadores.PerfilGravar
			form_operadores_cadastro_senha.CodigoOperadorCadastrado = CInt(txtCodigoOperador.Text())
			form_operadores_cadastro_senha.CodigoOperadorLogado = CodigoOperadorLogado
			form_operadores_cadastro_senha.NomeOperadorLogado = NomeOperadorLogado
			form_operadores_cadastro_senha.ShowDialog()
		Catch ex As Exception
			utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
		End Try
	End Sub
End Class
