' Runs the operator registration form's routines and event wiring: fingerprint capture and upload,
' postal-code lookup into the address fields, audit-log entries, required-field checks, photo
' export and contact saving. Keyboard shortcuts, toolbar buttons and grid clicks are routed to
' these routines and to Gravar, NovoCadastro, ExcluirCadastro, Fechar and CarregaCamposContato.
' Most routines share the cadastro object, the utilitarios helper and the first licensed client in
' licenca, which supplies the store id and register number. Option Compare Text makes every string
' comparison here case-insensitive, including the empty-field checks and the grid column-name
' test.
Option Compare Text
Imports GwLicenca.Gw
Imports CytaRio
Partial Public Class frm_operadores_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS"

#End Region

#Region "FUNCOES"

    ''' <summary>
    ''' Obter biometria 
    ''' </summary>
    Public Sub ObterBiometria()
        ' Steps run in a fixed order: check the operator code, start the reader, capture, stop the
        ' reader, create the server folder, upload the image, rewrite the image path, then call
        ' Gravar. Any failure re-enables the button, clears the status label and exits with a
        ' message, so a failed capture never reaches Gravar.
        Try
            If IsNumeric(txtCodigoOperador.Text) = False Then
                MsgBox("selecione um operador!", vbExclamation, "Gw")
                txtCodigoOperador.Focus()
                Exit Sub
            End If

            ' The button is disabled before DoEvents so that a click already queued cannot start
            ' the reader a second time while the screen repaints.
            btnBiometria.Enabled = False
            System.Windows.Forms.Application.DoEvents()
            ' When the reader fails to start, Ocorrencia carries the message that is shown to the
            ' user.
            If Not utilitarios.Biometria.IniciaLeitor() = True Then
                btnBiometria.Enabled = True
                MsgBox(utilitarios.Biometria.Ocorrencia, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            lciLblBiometria.Text = "Leitor Ativo Aguarde..."
            System.Windows.Forms.Application.DoEvents()
            ' On a failed capture the reader is stopped before returning, so the next click can
            ' start it again.
            If Not utilitarios.Biometria.ObterBiometria = True Then
                utilitarios.Biometria.FinalizaLeitor()
                btnBiometria.Enabled = True
                lciLblBiometria.Text = ""
                MsgBox("Erro na leitura tente novamente!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            utilitarios.Biometria.FinalizaLeitor()
            lciLblBiometria.Text = ""

            If Not utilitarios.CriaDiretorioServidorPastaRaizGwFuncoes("Biometria") Then
                btnBiometria.Enabled = True
                utilitarios.Biometria.FinalizaLeitor()
                lciLblBiometria.Text = ""
                MsgBox("Erro ao criar pasta no servidor!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Uploads the locally captured file named by CaminhoCompletoImagem into the Biometria
            ' folder created just above; a False result stops the save.
            If Not utilitarios.SalvaArquivoParaServidor("Biometria/", utilitarios.Biometria.CaminhoCompletoImagem) Then
                btnBiometria.Enabled = True
                utilitarios.Biometria.FinalizaLeitor()
                lciLblBiometria.Text = ""
                MsgBox("Erro ao gravar arquivo no servidor!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' After the upload succeeds, Ocorrencia is used as the file name, and
            ' CaminhoCompletoImagem is repointed to the server root plus Biometria/ plus that name
            ' before Gravar runs; lblBiometria shows the same name.
            utilitarios.Biometria.CaminhoCompletoImagem = utilitarios.CaminhoCompletoServidorWamp & "Biometria/" & utilitarios.Biometria.Ocorrencia
            lblBiometria.Text = utilitarios.Biometria.Ocorrencia

            Gravar()
            btnBiometria.Enabled = True
            lciLblBiometria.Text = ""
            MsgBox("Biometria gravada com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            btnBiometria.Enabled = True
            lciLblBiometria.Text = ""
            utilitarios.Biometria.FinalizaLeitor()
            ' Unexpected errors are logged with module code 0, after the button and reader state
            ' are restored.
            utilitarios.GravaErroGeral(ex, CType(0, CytaRio.ModuloSistema), True)
        End Try

    End Sub

    ''' <summary>
    ''' Faz a consulta do cep no webserverce.
    ''' </summary>
    Public Sub BuscarCep()

        Try
            ' A blank postal code skips the lookup and leaves the address fields untouched.
            If txtCep.Text = "" Then
                Exit Sub
            End If
            Dim cep As New cls_cep
            ' The empty cls_cep created above is replaced by the object that ConsultaCep returns.
            cep = utilitarios.ConsultaCep(txtCep.Text)

            ' Copies the lookup fields into the form: localidade to city, logradouro to street, uf
            ' to the state combo text, then bairro and complemento. Any exception, including one
            ' from a missing result, is logged rather than shown.
            txtCidade.Text = cep.localidade
            txtEndereco.Text = cep.logradouro
            cmbEstado.Text = cep.uf
            txtBairro.Text = cep.bairro
            txtComplemento.Text = cep.complemento
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CType(0, CytaRio.ModuloSistema), True)
        End Try
    End Sub

    ''' <summary>
    ''' Faz a gravação do log.
    ''' </summary>
    Public Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)

        Try
            ' Fills the shared cadastro.Log object and then writes it. The store id comes from the
            ' first licensed client, and the operator is the one who is logged in, not the one
            ' being edited. Optional codigoReferencia and idTransacao both default to 0 and are
            ' passed through unchanged.
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_OPERADORES
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia

            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CType(0, CytaRio.ModuloSistema), True)
        End Try

    End Sub

    Public Sub OperadoresLive()

        Try
            ' Creates cadastro on demand, so this action works even if the form has not created it
            ' yet.
            If IsNothing(cadastro) = True Then
                cadastro = New Operacoes
            End If
            cadastro.Operadores.GravaOperadoresLive()
            ' The success message appears only when GravaOperadoresLive returns without throwing.
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CType(0, CytaRio.ModuloSistema), True)
        End Try

    End Sub

    Public Function VerificaCamposOperador() As Boolean

        Try
            ' Checks run in order (numeric code, contract type, name, surname). The first failure
            ' shows a message, focuses that field and returns False. Exceptions also return False,
            ' without logging.
            If IsNumeric(txtCodigoOperador.Text) = False Then
                MsgBox("Insira um código válido para o operador!", MsgBoxStyle.Exclamation, "Gw")
                txtCodigoOperador.Focus()
                Return False
            End If
            If cmbTipoContrato.Text = "" Then
                MsgBox("Selecione o tipo de contrato!", MsgBoxStyle.Exclamation, "Gw")
                cmbTipoContrato.Focus()
                Return False
            End If
            If txtNome.Text = "" Then
                MsgBox("Insira um nome para o operador!", MsgBoxStyle.Exclamation, "Gw")
                txtNome.Focus()
                Return False
            End If

            If txtSobreNome.Text = "" Then
                MsgBox("Insira um sobrenome para o operador!", MsgBoxStyle.Exclamation, "Gw")
                txtSobreNome.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function SalvarFoto() As String

        Try
            ' Returns an empty string when there is no numeric operator code or no picture to
            ' save.
            If Not IsNumeric(txtCodigoOperador.Text) Then
                Return ""
            End If
            If IsNothing(pctFotoFuncionario.Image) = True Then
                Return ""
            End If

            ' The file name joins the operator code and the store id with no separator: code 15
            ' and store 3 give TempImg\153.jpg under the application folder.
            Dim caminhofoto As String = Application.StartupPath & "\TempImg\" & txtCodigoOperador.Text & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"

            ' Any earlier file with the same name is deleted first, so the new picture replaces
            ' it.
            If System.IO.File.Exists(caminhofoto) = True Then
                System.IO.File.Delete(caminhofoto)
            End If

            pctFotoFuncionario.Image.Save(caminhofoto)

            ' Returns a relative path under Usuarios\Fotos with the same file name, while the file
            ' itself is written only to the local TempImg folder. An exception returns Nothing,
            ' which differs from the empty string for "no photo".
            Return "Usuarios\Fotos\" & txtCodigoOperador.Text & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Public Function EditarSalvarContato() As Boolean

        Try
            ' Contacts are saved only for an operator whose required fields pass
            ' VerificaCamposOperador.
            If VerificaCamposOperador() = False Then
                Return False
            End If


            ' Phone validation runs only while the contacts grid is empty. With an empty grid and
            ' a blank DDD or phone, the method returns True at once, without saving, reloading or
            ' clearing anything.
            If Not grdViewContatos.RowCount > 0 Then
                If Trim(txtDddContato.Text) <> "" And txtTelefoneContato.Text <> "" Then
                    If txtDddContato.Text = "" Then
                        MsgBox("Por Favor insira um DDD!", MsgBoxStyle.Exclamation, "Gw")
                        txtDddContato.Focus()
                        Return False
                    End If

                    If txtTelefoneContato.Text = "" Then
                        MsgBox("Por favor insira um telefone!", MsgBoxStyle.Exclamation, "Gw")
                        txtTelefoneContato.Focus()
                        Return False
                    End If

                    If IsNumeric(txtDddContato.Text) = False Then
                        MsgBox("DDD inválido!", MsgBoxStyle.Exclamation, "Gw")
                        txtDddContato.Focus()
                        Return False
                    End If

                    If IsNumeric(txtTelefoneContato.Text) = False Then
                        MsgBox("Telefone inválido!", MsgBoxStyle.Exclamation, "Gw")
                        txtTelefoneContato.Focus()
                        Return False
                    End If
                Else
                    Return True
                End If
            End If

            ' Every contact property is filled from the form even when nothing will be saved.
            ' idContato and idLojaCadastro are form-level values passed through as they are.
            cadastro.Operadores.IdContato = idContato
            cadastro.Operadores.NumeroDoCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            cadastro.Operadores.CodigoOperadorLogado = CStr(CodigoOperadorLogado)
            cadastro.Operadores.NomeCompleto = NomeOperadorLogado
            cadastro.Operadores.IdLoja = idLojaCadastro
            cadastro.Operadores.CodigoOperador = CInt(txtCodigoOperador.Text)
            cadastro.Operadores.DDD = txtDddContato.Text
            cadastro.Operadores.TelefoneFixo = txtTelefoneContato.Text
            cadastro.Operadores.Ramal = txtRamalContato.Text
            ' Only the email is trimmed, and its first RemoveAcentuacao flag is True where the
            ' social-network, name and SMTP-host calls pass False.
            cadastro.Operadores.Email = Trim(utilitarios.RemoveAcentuacao(txtEmail.Text, True, True, 0, False, False, False, False, False))
            cadastro.Operadores.RedeSocial = utilitarios.RemoveAcentuacao(txtRedeSocial.Text, False, True, 0, False, False, False, False, False)
            cadastro.Operadores.NomeContato = utilitarios.RemoveAcentuacao(txtNome.Text, False, True, 0, False, False, False, False, False)
            cadastro.Operadores.EmailSmtp = utilitarios.RemoveAcentuacao(txtSmtp.Text, False, True, 0, False, False, False, False, False)
            ' The SMTP password and port are passed as typed, without accent removal.
            cadastro.Operadores.EmailSenha = txtSenhaSmtp.Text
            cadastro.Operadores.EmailPorta = txtPortaSmtp.Text
            cadastro.Operadores.EmailRequerAutenticacao = chkAutenticacaoSmtp.Checked
            cadastro.Operadores.DescricaoSetor = SetorCadastroContatoEnum.OPERADORES.ToString

            ' GravarContato runs only when both DDD and phone are non-empty and numeric. When the
            ' grid already has rows and these fields fail the test, nothing is saved, but the grid
            ' is still reloaded, the fields are cleared and True is returned.
            If txtDddContato.Text <> "" And txtTelefoneContato.Text <> "" Then
                If IsNumeric(txtDddContato.Text) = True And IsNumeric(txtTelefoneContato.Text) = True Then
                    cadastro.Operadores.GravarContato()
                End If
            End If

            ' The grid is reloaded before the fields are cleared, so it shows the contact just
            ' written.
            CarregaGridContatos()
            LimparCampos(True)
            Return True

        Catch ex As Exception
            ' Errors are logged, and False tells callers such as the F7 handler that the contact
            ' was not saved.
            utilitarios.GravaErroGeral(ex, CType(0, CytaRio.ModuloSistema), True)
            Return False
        End Try


    End Function

#End Region

#Region "EVENTOS"

    Private Sub frm_operadores_cadastro_novo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' NovoFormLoad runs once the form is first displayed, not during Load.
        NovoFormLoad()

    End Sub

    Private Sub frm_operadores_cadastro_novo_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Shortcuts are ignored while the form is disabled.
        If Me.Enabled = False Then
            Exit Sub
        End If
        ' F5, F7 and F6 act only while their buttons are enabled, so a shortcut cannot do what the
        ' toolbar currently forbids. Esc and F3 always act.
        If e.KeyCode = Keys.F5 And btnGravar.Enabled = True Then
            Gravar()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.F7 And btnAdicionarContatos.Enabled = True Then
            EditarSalvarContato()
        End If

        If e.KeyCode = Keys.F3 Then
            NovoCadastro()
        End If

        If e.KeyCode = Keys.F6 And btnExcluir.Enabled = True Then
            ExcluirCadastro()
        End If

    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoCadastro()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub txtCodigoOperador_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoOperador.EditValueChanged
        ' Runs on every change to the code, so each typed digit triggers an existence check.
        VerificaSeUsuarioExiste()
    End Sub

    Private Sub txtCodigoOperador_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoOperador.KeyPress
        ' Digits and backspace only; txtSalario below is the only handler in this form that passes
        ' True.
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub grdViewContatos_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewContatos.RowClick
        CarregaCamposContato()
    End Sub

    Private Sub btnAbrirCaminhoFoto_Click(sender As Object, e As EventArgs) Handles btnAbrirCaminhoFoto.Click
        Try

            Dim openfoto As New OpenFileDialog()
            ' The single filter entry accepts jpg, jpeg, png and bmp files.
            openfoto.Filter = "JPEG files (*.jpg;*.jpeg;*.png;*.bmp)|*.jpg;*.jpeg;*.png;*.bmp"
            openfoto.FilterIndex = 2
            openfoto.RestoreDirectory = True

            If openfoto.ShowDialog = DialogResult.OK Then
                ' LoadAsync begins loading the chosen file and returns without waiting. Errors
                ' from the dialog are shown as a message box instead of being logged.
                pctFotoFuncionario.LoadAsync(openfoto.FileName)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnExcluirFoto_Click(sender As Object, e As EventArgs) Handles btnExcluirFoto.Click
        ' Clearing the image makes SalvarFoto return an empty string on the next save.
        pctFotoFuncionario.Image = Nothing
    End Sub

    Private Sub btnCamera_Click(sender As Object, e As EventArgs) Handles btnCamera.Click
        Try
            Dim CameraDialog As New DevExpress.XtraEditors.Camera.TakePictureDialog
            ' The picture takes CameraDialog.Image only when the dialog is closed with OK.
            If CameraDialog.ShowDialog() = DialogResult.OK Then
                pctFotoFuncionario.Image = CameraDialog.Image
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CType(0, CytaRio.ModuloSistema), True)
        End Try
    End Sub

    Private Sub btnAdicionarContatos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAdicionarContatos.ItemClick
        EditarSalvarContato()
    End Sub

    Private Sub txtDddContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDddContato.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtTelefoneContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefoneContato.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtPortaSmtp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPortaSmtp.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub grdViewContatos_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdViewContatos.RowCellClick
        Dim column As String

        column = e.Column.FieldName

        ' Deletes only when the clicked cell belongs to the column whose FieldName is
        ' excluirContato; clicks on other cells are handled by RowClick.
        If column = "excluirContato" Then
            Excluircontato()
        End If

    End Sub

    Private Sub grdViewContatos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewContatos.KeyUp
        If e.KeyCode = Keys.Delete Then
            Excluircontato()
        End If

        ' Arrow keys move the focused row without a mouse click, so the contact fields are
        ' reloaded here as well as in RowClick.
        If e.KeyCode = Keys.Up Then
            CarregaCamposContato()
        End If

        If e.KeyCode = Keys.Down Then
            CarregaCamposContato()
        End If

    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirCadastro()
    End Sub


    Private Sub txtPontos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPontos.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtSalario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSalario.KeyPress
        ' The only KeyPress handler here that passes True to PermiteApenasNumerosEBackSpace.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtRamalContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRamalContato.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler; the same holds for the
    ''' three password handlers below.
    ''' </summary>
    Private Sub txtCelular_KeyPress(sender As Object, e As KeyPressEventArgs)
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtCep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCep.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumero.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtCnh_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCnh.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtCpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCpf.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtSenhaAtual_KeyPress(sender As Object, e As KeyPressEventArgs)
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtNovaSenha_KeyPress(sender As Object, e As KeyPressEventArgs)
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub

    Private Sub txtConfirmaSenha_KeyPress(sender As Object, e As KeyPressEventArgs)
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub


    Private Sub btnSenha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSenha.ItemClick
        CadastrarsenhaUsuario()
    End Sub

    Private Sub txtPortaSmtp_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortaSmtp.KeyDown
        ' Pressing Enter in the SMTP port field saves the whole record through Gravar, which is
        ' the same path as F5 and the Gravar button.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub


    Private Sub btnBiometria_Click(sender As Object, e As EventArgs) Handles btnBiometria.Click
        ObterBiometria()
    End Sub

    Private Sub btnBuscarCep_Click(sender As Object, e As EventArgs) Handles btnBuscarCep.Click
        BuscarCep()
    End Sub

    Private Sub txtCep_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCep.KeyDown
        ' Enter in the postal-code field runs the same lookup as the search button.
        If e.KeyCode = Keys.Enter Then
            BuscarCep()
        End If
    End Sub

    Private Sub txtEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEmail.KeyDown
        ' Pressing Enter in the email field saves the record, the same as in the SMTP port field.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub


    Private Sub btnOperadoresLive_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperadoresLive.ItemClick
        ' OperadoresLive creates cadastro if needed before writing, so this button works even if
        ' cadastro has not been created yet.
        OperadoresLive()
    End Sub

#End Region

End Class
