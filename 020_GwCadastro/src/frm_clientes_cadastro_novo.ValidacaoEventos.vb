' Validates and handles events for the customer registration form. ValidaCampos checks the entered
' data in a fixed order and stops at the first problem. SalvarFoto writes the photo to a temporary
' folder and returns a storage path. RemoveCaracteres and FormataNomeCompleto clean text and split
' the full name. The remaining handlers route toolbar buttons, function keys and Enter presses to
' the form's new, save, delete, close and search routines, hand focused editors to
' tecladoAlfaNumerico.VarrerControles, and filter typed characters in numeric fields through
' utilitarios.PermiteApenasNumerosEBackSpace. Option Compare Text makes the = and <> string
' comparisons in this file case-insensitive, which matters for the contact type and grid column
' checks.
Option Compare Text

Imports DevExpress.Mvvm.Native
Imports DevExpress.Utils.About
Imports DevExpress.XtraEditors
Imports GwCadastro.frm_cadastro_clientes_fidelidade
Imports GwDllNFC.DLLNFC
Imports GwEntidades
Imports GwFidelidadeDll
Imports GwLicenca
Imports CytaRio
Imports RestSharp.Extensions
Imports System.IO

Partial Public Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs its checks one after another and stops at the first failure. On a failure it shows a
    ''' message, focuses the offending control (selecting the credit tab where needed) and returns
    ''' False. It returns True only after every check passes. Some checks write into the form along
    ''' the way: the limit is set to 0 and the DDD is filled from the license. Those changes stay
    ''' even if a later check fails. Any exception is logged through utilitarios.GravaErroGeral and
    ''' counts as a failure.
    ''' </summary>
    Function ValidaCampos() As Boolean
        Try
            ' An individual needs only the full name. Any other TipoPessoa value is handled as a
            ' company and needs both the trade name and the legal name. The document field is
            ' validated only when something was typed, so an empty CPF/CNPJ passes this stage.
            If TipoPessoa = TipoPessoaEnum.FISICA Then
                If txtNome.Text = "" Then
                    MsgBox("Campo Nome Completo está vazio!", MsgBoxStyle.Exclamation, "Cydarel")
                    txtNome.Focus()
                    ValidaCampos = False
                    Exit Function
                ElseIf (txtCpf.EditValue <> "") Then
                    If utilitarios.ValidacaoCPFCNPJ(CStr(txtCpf.EditValue)) = False Then
                        MsgBox("Número de CPF inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                        txtCpf.Focus()
                        ValidaCampos = False
                        Exit Function
                    End If
                End If
            Else
                If txtNome.Text = "" Then
                    MsgBox("Campo Nome Fantasia está vazio!", MsgBoxStyle.Exclamation, "Cydarel")
                    txtNome.Focus()
                    ValidaCampos = False
                    Exit Function
                ElseIf txtRazao.Text = "" Then
                    MsgBox("O campo Razão social está vazio!", MsgBoxStyle.Exclamation, "Cydarel")
                    txtRazao.Focus()
                    ValidaCampos = False
                    Exit Function
                ElseIf (txtCpf.EditValue <> "") Then
                    If utilitarios.ValidacaoCPFCNPJ(CStr(txtCpf.EditValue)) = False Then
                        MsgBox("Número de CNPJ inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                        txtCpf.Focus()
                        ValidaCampos = False
                        Exit Function
                    End If
                End If
            End If

            ' A blank or non-numeric limit is rewritten as 0 in the textbox before conversion, so
            ' CDec below receives a numeric value. For example, an empty field becomes 0 and
            ' passes, while "-50" is numeric, stays as typed and is rejected as negative.
            If IsNumeric(txtLimitePessoal.Text) = False Then
                txtLimitePessoal.Text = 0
            End If
            If CDec(txtLimitePessoal.Text) < 0 Then
                MessageBox.Show("Limite pessoal da pendura inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tabPnlCadastroClientes.SelectedTabPage = tabLimitePendura
                txtLimitePessoal.Focus()
                ValidaCampos = False
                Exit Function
            End If


            ' The company and group are checked only when a numeric company code is present. A
            ' filled code is accepted only if the company name label beside it is non-empty and a
            ' group is chosen in the combo. A blank or non-numeric code skips both checks.
            If IsNumeric(txtCodigoEmpresa.Text) Then
                If lblFantasiaEmpresa.Text = "" Then
                    MessageBox.Show("Empresa do grupo de pendura inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.tabPnlCadastroClientes.SelectedTabPage = tabLimitePendura
                    txtCodigoEmpresa.Focus()
                    ValidaCampos = False
                    Exit Function
                ElseIf cboGruposPenduras.Text = "" Then
                    MessageBox.Show("Grupo de pendura inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.tabPnlCadastroClientes.SelectedTabPage = tabLimitePendura
                    cboGruposPenduras.Focus()
                    ValidaCampos = False
                    Exit Function
                End If
            End If

            ' Validation refuses while the picture editor still reports an image load in progress.
            ' The user has to retry after the load finishes.
            If pctEditFotoCliente.LoadInProgress = True Then
                MsgBox("A foto do cliente está sendo carregada! Tente novamente daqui algins segundos.", MsgBoxStyle.Exclamation, "Cydarel")
                ValidaCampos = False
                Exit Function
            End If

            ' Only new customers must have a phone. IsNumeric rejects empty text as well as
            ' non-numeric text. When editing an existing customer, an empty phone is allowed and
            ' the length checks below are skipped.
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                If IsNumeric(Me.txtTelefoneContato.Text) = False Then
                    MsgBox("Campo Telefone está vazio! Insira um número de telefone.", MsgBoxStyle.Exclamation, "Cydarel")
                    Me.txtTelefoneContato.Focus()
                    ValidaCampos = False
                    Exit Function
                End If
            End If

            If Me.txtTelefoneContato.Text <> "" Then

                ' The minimum length depends on the contact type. Celular needs 9 characters,
                ' Comercial, Residencial and Principal need 8, and any other type has no length
                ' rule. For example, "87654321" is accepted as Residencial but rejected as
                ' Celular. Under Option Compare Text a combo text of "celular" also matches.
                If Me.cmbTipoContato.Text = "Celular" Then
                    If txtTelefoneContato.Text.Length < 9 Then
                        MsgBox("O número de celular deve possuir o mínimo 9 digitos!", MsgBoxStyle.Exclamation, "Cydarel")
                        Me.txtTelefoneContato.Focus()
                        ValidaCampos = False
                        Exit Function
                    End If
                ElseIf Me.cmbTipoContato.Text = "Comercial" Or
                        Me.cmbTipoContato.Text = "Residencial" Or
                        Me.cmbTipoContato.Text = "Principal" Then
                    If txtTelefoneContato.Text.Length < 8 Then
                        MsgBox("O número de telefone fixo deve possuir o mínimo de 8 digitos!", MsgBoxStyle.Exclamation, "Cydarel")
                        Me.txtTelefoneContato.Focus()
                        ValidaCampos = False
                        Exit Function
                    End If
                End If

            End If

            ' A numeric DDD must be exactly two characters long, so "21" passes while "2" and
            ' "021" fail. A blank or non-numeric DDD is not an error; it is replaced with DddFixo
            ' from the first client record of the license.
            If IsNumeric(txtDddContato.Text) Then
                If Len(txtDddContato.Text) <> 2 Then
                    MessageBox.Show("Ddd inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtDddContato.Focus()
                    ValidaCampos = False
                    Exit Function
                End If
            Else
                txtDddContato.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            End If

            ' With loyalty enabled the document becomes mandatory. Unlike the earlier check, this
            ' one runs even when the field is empty, so an empty or invalid CPF/CNPJ fails here.
            If chkClienteFidelidade.Checked Then
                If Not utilitarios.ValidacaoCPFCNPJ(CStr(txtCpf.EditValue)) Then
                    MsgBox("Fidelidade ativo, necessário informa Cpf ou Cnpj valido!", MsgBoxStyle.Exclamation, "Cydarel")
                    Me.txtCpf.Focus()
                    ValidaCampos = False
                    Exit Function
                End If
                If txtNome.Text = "" Then
                    MsgBox("Fidelidade ativo, campo Nome Completo está vazio!", MsgBoxStyle.Exclamation, "Cydarel")
                    txtNome.Focus()
                    ValidaCampos = False
                    Exit Function
                End If
            End If

            ValidaCampos = True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
            ValidaCampos = False
        End Try
    End Function

    ''' <summary>
    ''' Saves the current picture into the TempImg folder under the application directory. It
    ''' returns a path under \GwFuncoes\Clientes\Fotos\ that uses the same file name. It returns an
    ''' empty string when the customer code is not numeric, when there is no image, or when any step
    ''' throws.
    ''' </summary>
    Function SalvarFoto() As String
        Try
            ' The file name is the customer code followed directly by the store id. For example,
            ' code "15" with IdLoja 3 gives "153.jpg".
            Dim nomeArquivo As String = txtCodigo.Text + CStr(licenca.Cliente(0).DadosFiscais.IdLoja) + ".jpg"
            If (IsNumeric(txtCodigo.Text) = False) Then
                SalvarFoto = ""
                Exit Function
            End If

            If IsNothing(pctEditFotoCliente.Image) Then
                SalvarFoto = ""
                Exit Function
            End If

            ' The TempImg folder must already exist. If it does not, Save throws, the exception is
            ' logged, and the function returns an empty string.
            Dim caminho As String = Application.StartupPath + "\TempImg\" + nomeArquivo

            ' An earlier file with the same name is deleted first, so the save writes a new file
            ' for this customer and store.
            If System.IO.File.Exists(caminho) Then System.IO.File.Delete(caminho)

            pctEditFotoCliente.Image.Save(caminho)

            ' The returned path differs from the folder just written to; only the file name is
            ' shared between them.
            SalvarFoto = "\GwFuncoes\Clientes\Fotos\" + nomeArquivo

        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex)
            SalvarFoto = ""
        End Try
    End Function

    ''' <summary>
    ''' Strips punctuation and symbols, then replaces accented letters using two position-aligned
    ''' strings. The character at index i of comAcentos becomes the character at index i of
    ''' semAcentos, so both strings must keep the same length and order.
    ''' </summary>
    Function RemoveCaracteres(ByVal texto As String, Optional ByVal email As Boolean = False) As String
        Try
            Dim comAcentos As String = "ÄÅÁÂÀÃäáâàãÉÊËÈéêëèÍÎÏÌíîïìÖÓÔÒÕöóôòõÜÚÛüúûùÇç"
            Dim semAcentos As String = "AAAAAAaaaaaEEEEeeeeIIIIiiiiOOOOOoooooUUUuuuuCc"
            Dim caracteres As String = "/\,.*^~?]}[{+=-_)(&¨%$#@!'""|´`ºª§¬¢£³²¹°;:><"

            ' The e-mail set leaves out '.', '-', '_' and '@', so those characters survive when
            ' email is True.
            If email = True Then
                caracteres = "/\,*^~?]}[{+=)(&¨%$#!'""|´`ºª§¬¢£³²¹°;:><"
            End If

            Dim i As Integer
            ' Each listed character is removed by a separate Replace over the whole text. Spaces
            ' are in neither set and stay. For example, "Ação, Ltda." becomes "Ação Ltda" after
            ' this loop and "Acao Ltda" after the accent loop.
            For i = 0 To caracteres.Length - 1
                texto = texto.Replace(caracteres(i).ToString(), "")
            Next

            For i = 0 To comAcentos.Length - 1
                texto = texto.Replace(comAcentos(i).ToString(), semAcentos(i).ToString())
            Next

            ' If an exception is caught and logged, this assignment is skipped and the caller
            ' receives Nothing.
            RemoveCaracteres = texto
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Function

    ''' <summary>
    ''' Splits the name field, after utilitarios.RemoveAcentuacao, on single spaces. The first piece
    ''' is the first name, and the remaining pieces, each prefixed by a space, form the surname. For
    ''' example, "Maria da Silva" yields "Maria" or " da Silva", with the leading space kept.
    ''' Repeated spaces produce empty pieces, so "Ana  Lima" gives a surname of "  Lima". A one-word
    ''' name gives an empty surname.
    ''' </summary>
    Function FormataNomeCompleto(Optional ByVal retornaSobrenome As Boolean = False) As String
        Try
            Dim nome As String() = {}
            Dim primeiroNome As String = ""
            Dim sobreNome As String = ""

            nome = Split(utilitarios.RemoveAcentuacao(txtNome.Text), " ")

            If nome.Length <= 0 Then
                MsgBox("Nome Completo inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                txtNome.Focus()
                FormataNomeCompleto = ""
                Exit Function
            End If

            For i = 0 To nome.Length - 1
                If i = 0 Then
                    primeiroNome = nome(i)
                Else
                    sobreNome = sobreNome & " " & nome(i)
                End If
            Next

            If retornaSobrenome Then
                FormataNomeCompleto = sobreNome
            Else
                FormataNomeCompleto = primeiroNome
            End If
        Catch ex As Exception
            ' On an exception no result is assigned, so the caller receives Nothing.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Function

    Private Sub frm_clientes_cadastro_novo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Every close by the user, including the title-bar button and Alt+F4, is cancelled here and
        ' routed through Fechar.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        ' Closes for any other reason, such as Windows shutting down, leave the handler before
        ' this line and proceed normally.
        e.Cancel = True

        'Força o ENTER sair do form, o cancel das linhas acima faz com que não saia da tela, então precisa força a saída.
        Fechar()

    End Sub

    Private Sub frm_clientes_cadastro_novo_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'inicio do load quando o objeto FORM é renderizado em tela
        NovoFormLoad()

    End Sub

    ''' <summary>
    ''' Each key is tested on its own. Keys typed inside child editors reach this form-level handler
    ''' only when the form's KeyPreview is enabled. F5 and F6 call GravarCliente and ExcluirCliente,
    ''' while the toolbar save and delete buttons below call Gravar and Excluir.
    ''' </summary>
    Private Sub frm_clientes_cadastro_novo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        'Evento ativado no form quando qualquer tecla é pressionada no mesmo
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then GravarCliente()
        If e.KeyCode = Keys.F6 Then ExcluirCliente()
        If e.KeyCode = Keys.F7 Then AbreTelaPesquisaCliente()
        ' Escape goes through Fechar, the same routine used by the exit button and by a user close
        ' of the window.
        If e.KeyCode = Keys.Escape Then Fechar()

    End Sub

    'Evento que chamam as funções de fechar o formulário ao clicar no botão da barra de ferramentas

    Private Sub btnSair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub


    'Evento ativado quando o botão de pesquisa de cliente a ser alterado é acionado

    Private Sub btnPesquisaCliente_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPesquisaCliente.ItemClick

        AbreTelaPesquisaCliente()

    End Sub

    Private Sub tabPnlCadastroClientes_Click(sender As Object, e As EventArgs) Handles tabPnlCadastroClientes.Click
        SelecaoDaAba()
    End Sub

    Private Sub btnAdicionarFoto_Click(sender As Object, e As EventArgs) Handles btnAdicionarFoto.Click
        'chama a função de carregar foto do cliente e diz para função qual botão foi clicado
        FotoCliente(btnAdicionarFoto.Name)
    End Sub

    ''' <summary>
    ''' FotoCliente receives the button's Name string to tell the three photo actions apart.
    ''' Renaming btnAdicionarFoto, btnWebCam or btnRemoverFoto in the designer therefore changes the
    ''' value it receives.
    ''' </summary>
    Private Sub btnWebCam_Click(sender As Object, e As EventArgs) Handles btnWebCam.Click
        FotoCliente(btnWebCam.Name)
    End Sub

    Private Sub btnRemoverFoto_Click(sender As Object, e As EventArgs) Handles btnRemoverFoto.Click
        FotoCliente(btnRemoverFoto.Name)
    End Sub

    Private Sub btnBiometria_Click(sender As Object, e As EventArgs) Handles btnBiometria.Click

        ObterBiometria()
    End Sub
    Private Sub btnCep_Click(sender As Object, e As EventArgs) Handles btnCep.Click
        'chama a função de buscar
        BuscarCep(Me.txtCep)
    End Sub

    'Quando o combo box Pessoa é alterado
    Private Sub cmbPessoa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPessoa.SelectedIndexChanged
        ' The combo itself is passed, so AlteraCamposFormulario can tell whether the person type
        ' or the contact type selector changed.
        AlteraCamposFormulario(cmbPessoa)
    End Sub

    Private Sub cmbTipoContato_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTipoContato.SelectedValueChanged
        AlteraCamposFormulario(cmbTipoContato)
    End Sub
#Region "EVENTOS DOS COMBOBOX"
    ''' <summary>
    ''' Each combo hands itself to tecladoAlfaNumerico.VarrerControles when it gains focus, without
    ''' the extra True arguments that some text editors pass.
    ''' </summary>
    Private Sub cmbPessoa_GotFocus(sender As Object, e As EventArgs) Handles cmbPessoa.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub cmbTitulo_GotFocus(sender As Object, e As EventArgs) Handles cmbTitulo.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))
    End Sub

    Private Sub cmbTipoContato_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoContato.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub cmbRegiao_GotFocus(sender As Object, e As EventArgs) Handles cmbRegiao.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub cmbEstado_GotFocus(sender As Object, e As EventArgs) Handles cmbEstado.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub cmbIndicadorIE_GotFocus(sender As Object, e As EventArgs) Handles cmbIndicadorIE.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub

#End Region

#Region "EVENTOS KEYPRESS"

    ''' <summary>
    ''' Every digit field in this region passes its KeyPressEventArgs to the same helper. This
    ''' filters typed keystrokes; the checks in ValidaCampos still run over the final text.
    ''' </summary>
    Private Sub txtDddContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDddContato.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtTelefoneContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefoneContato.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtRamalContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRamalContato.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtInscricaoEstadual_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInscricaoEstadual.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtInscricaoMunicipal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInscricaoMunicipal.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtInscricaoEstadualSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInscricaoEstadualSt.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub

    Private Sub txtNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumero.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtCep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCep.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub

    Private Sub txtValorTaxa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorTaxa.KeyPress

        ' This is the only call in the file that passes True as a second argument to
        ' PermiteApenasNumerosEBackSpace.
        utilitarios.PermiteApenasNumerosEBackSpace(e, True)

    End Sub

#End Region


#Region "EVENTOS KEYDOWN"

    ''' <summary>
    ''' Enter in the social network field jumps straight to the CEP field.
    ''' </summary>
    Private Sub txtRedeSocialContato_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRedeSocialContato.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtCep.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter first runs the CEP lookup on this editor and only then moves focus to the street
    ''' field.
    ''' </summary>
    Private Sub txtCep_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCep.KeyDown
        If e.KeyCode = Keys.Enter Then
            BuscarCep(CType(sender, TextEdit))
            Me.txtEndereco.Focus()
        End If
    End Sub

#End Region
#Region "EVENTOS CLICK"
    ''' <summary>
    ''' Selecting all on click lets a newly typed value replace the previous one instead of being
    ''' inserted into it.
    ''' </summary>
    Private Sub txtCpf_Click(sender As Object, e As EventArgs)
        txtCpf.SelectAll()
    End Sub
    Private Sub txtTelefoneContato_Click(sender As Object, e As EventArgs)
        txtTelefoneContato.SelectAll()
    End Sub
    Private Sub txtCep_Click(sender As Object, e As EventArgs)
        txtCep.SelectAll()
    End Sub
#End Region

    Private Sub txtCpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCpf.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtCodigoMunicipio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoMunicipio.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub

    Private Sub txtDddContato_Click(sender As Object, e As EventArgs)
        txtDddContato.SelectAll()
    End Sub

#Region "EVENTOS GOTFOCUS"

    ''' <summary>
    ''' The tax value field passes two True arguments, the only GotFocus handler here that does.
    ''' Digit fields such as CPF, phone, CEP and number pass one True, and text fields such as name
    ''' or street pass none.
    ''' </summary>
    Private Sub txtValorTaxa_GotFocus(sender As Object, e As EventArgs) Handles txtValorTaxa.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True, True)

    End Sub
    Private Sub txtNome_GotFocus(sender As Object, e As EventArgs) Handles txtNome.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtRazao_GotFocus(sender As Object, e As EventArgs) Handles txtRazao.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtRedeSocialContato_GotFocus(sender As Object, e As EventArgs) Handles txtRedeSocialContato.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtNumeroIdentificacao_GotFocus(sender As Object, e As EventArgs) Handles txtNumeroIdentificacao.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtCpf_GotFocus(sender As Object, e As EventArgs) Handles txtCpf.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub

    Private Sub txtInscricaoEstadual_GotFocus(sender As Object, e As EventArgs) Handles txtInscricaoEstadual.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub
    Private Sub txtInscricaoMunicipal_GotFocus(sender As Object, e As EventArgs) Handles txtInscricaoMunicipal.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub
    Private Sub txtInscricaoEstadualSt_GotFocus(sender As Object, e As EventArgs) Handles txtInscricaoEstadualSt.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub
    Private Sub txtNomeContato_GotFocus(sender As Object, e As EventArgs) Handles txtNomeContato.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtTelefoneContato_GotFocus(sender As Object, e As EventArgs) Handles txtTelefoneContato.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub

    ''' <summary>
    ''' This handler is attached to GotFocus, so the keyboard scan runs once when the extension
    ''' field receives focus.
    ''' </summary>
    Private Sub txtRamalContato_EditValueChanged(sender As Object, e As EventArgs) Handles txtRamalContato.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub
    Private Sub txtEmailContato_GotFocus(sender As Object, e As EventArgs) Handles txtEmailContato.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtCep_GotFocus(sender As Object, e As EventArgs) Handles txtCep.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub
    Private Sub txtEndereco_GotFocus(sender As Object, e As EventArgs) Handles txtEndereco.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtNumero_GotFocus(sender As Object, e As EventArgs) Handles txtNumero.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub
    Private Sub txtReferencia_GotFocus(sender As Object, e As EventArgs) Handles txtReferencia.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtComplemento_GotFocus(sender As Object, e As EventArgs) Handles txtComplemento.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtBairro_GotFocus(sender As Object, e As EventArgs) Handles txtBairro.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtCidade_GotFocus(sender As Object, e As EventArgs) Handles txtCidade.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub txtCodigoMunicipio_GotFocus(sender As Object, e As EventArgs) Handles txtCodigoMunicipio.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub

    Private Sub txtDddContato_GotFocus(sender As Object, e As EventArgs) Handles txtDddContato.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub dtPckAniversario_GotFocus(sender As Object, e As EventArgs) Handles dtPckAniversario.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)

    End Sub
    ''' <summary>
    ''' Enter on the active-address checkbox saves the customer through GravarCliente, the same
    ''' routine that F5 calls.
    ''' </summary>
    Private Sub chkEnderecoAtivo_KeyDown(sender As Object, e As KeyEventArgs) Handles chkEnderecoAtivo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravarCliente()
        End If
    End Sub
    Private Sub chkDesabilitado_GotFocus(sender As Object, e As EventArgs) Handles chkDesabilitado.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub chkConsumidorFinal_GotFocus(sender As Object, e As EventArgs) Handles chkConsumidorFinal.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub
    Private Sub chkEnderecoAtivo_GotFocus(sender As Object, e As EventArgs) Handles chkEnderecoAtivo.GotFocus

        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))

    End Sub

#End Region

#Region "CONTATOS ADICIONAIS"

    ''' <summary>
    ''' Clears the additional contact editors and returns focus to the contact type combo, so the
    ''' next entry starts from the type.
    ''' </summary>
    Private Sub btnLimparCamposContatosAdicionais_Click(sender As Object, e As EventArgs) Handles btnLimparCamposContatosAdicionais.Click
        LimparCamposContatosAdicionais()
        Me.cmbTipoContatosAdicionais.Focus()
    End Sub

    ''' <summary>
    ''' Passes the combo to AlteraCamposContatosAdicionais each time the selected type changes.
    ''' </summary>
    Private Sub cmbTipoContatosAdicionais_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTipoContatosAdicionais.SelectedValueChanged
        AlteraCamposContatosAdicionais(CType(sender, ComboBoxEdit))
    End Sub

    Private Sub cmbTipoContatosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoContatosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))
    End Sub

    ''' <summary>
    ''' PreencheCampos receives the grid view rather than a row. The addresses grid uses the same
    ''' entry point, so the view passed is what tells the two grids apart.
    ''' </summary>
    Private Sub grdViewContatosAdicionais_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewContatosAdicionais.RowClick

        PreencheCampos(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView))
    End Sub

    Private Sub grdViewContatosAdicionais_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdViewContatosAdicionais.RowCellClick
        ' A click on any cell of the id column deletes that contact. Under Option Compare Text the
        ' column name match ignores case.
        If e.Column.FieldName = "id" Then ExcluirContato()
    End Sub

#Region "CLICK"

    Private Sub txtDddContatosAdicionais_Click(sender As Object, e As EventArgs) Handles txtDddContatosAdicionais.Click
        txtDddContatosAdicionais.SelectAll()
    End Sub

    Private Sub txtRedeSocialContatosAdicionais_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRedeSocialContatosAdicionais.KeyDown

        ' Enter in the social network field saves the additional contact through
        ' GravarContatoAdicional.
        If e.KeyCode = Keys.Enter Then
            GravarContatoAdicional()
        End If

    End Sub


    Private Sub txtTelefoneContatosAdicionais_Click(sender As Object, e As EventArgs) Handles txtTelefoneContatosAdicionais.Click
        txtTelefoneContatosAdicionais.SelectAll()
    End Sub
#End Region
#Region "KEYPRESS"
    Private Sub txtDddContatosAdicionais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDddContatosAdicionais.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtTelefoneContatosAdicionais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefoneContatosAdicionais.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
    Private Sub txtRamalContatosAdicionais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRamalContatosAdicionais.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub
#End Region
#Region "GOTFOCUS"
    Private Sub txtNomeContatosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtNomeContatosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))
    End Sub

    Private Sub txtDddContatosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtDddContatosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)
    End Sub

    Private Sub txtTelefoneContatosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtTelefoneContatosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)
    End Sub

    Private Sub txtRamalContatosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtRamalContatosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control), True)
    End Sub

    Private Sub txtEmailContatosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtEmailContatosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))
    End Sub

    Private Sub txtRedeSocialContatosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtRedeSocialContatosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(CType(sender, Control))
    End Sub
#End Region

#End Region

#Region "ENDEREÇOS ADICIONAIS"

    Private Sub btnLimparCamposEnderecosAdicionais_Click(sender As Object, e As EventArgs) Handles btnLimparCamposEnderecosAdicionais.Click

        ' Clears the additional address editors and puts focus on the CEP field, which is where a
        ' new address starts.
        LimparCamposEnderecosAdicionais()
        Me.txtCepEnderecosAdicionais.Focus()

    End Sub

    Private Sub btnBuscarCepEnderecosAdicionais_Click(sender As Object, e As EventArgs) Handles btnBuscarCepEnderecosAdicionais.Click
        BuscarCep(Me.txtCepEnderecosAdicionais)
    End Sub

    Private Sub grdViewEnderecosAdicionais_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewEnderecosAdicionais.RowClick
        PreencheCampos(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView))
    End Sub

    Private Sub grdViewEnderecosAdicionais_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdViewEnderecosAdicionais.RowCellClick
        ' Works like the contacts grid: a click in the id column deletes the address through
        ' ExcluirEndereco.
        If e.Column.FieldName = "id" Then ExcluirEndereco()
    End Sub

#Region "KEYDOWN"

    Private Sub txtCepEnderecosAdicionais_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCepEnderecosAdicionais.KeyDown

        ' Follows the same order as the main CEP field: the lookup runs on this editor first, then
        ' focus moves to the additional street field.
        If e.KeyCode = Keys.Enter Then
            BuscarCep(CType(sender, TextEdit))
            Me.txtEnderecosAdicionais.Focus()
        End If

    End Sub
#End Region
#Region "CLICK"
    Private Sub txtCepEnderecosAdicionais_Click(sender As Object, e As EventArgs) Handles txtCepEnderecosAdicionais.Click
        txtCepEnderecosAdicionais.SelectAll()
    End Sub

#End Region
#Region "KEYPRESS"
    Private Sub txtCepEnderecosAdicionais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCepEnderecosAdicionais.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub

    Private Sub txtNumeroEnderecosAdicionais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroEnderecosAdicionais.KeyPress

        utilitarios.PermiteApenasNumerosEBackSpace(e)

    End Sub

#End Region


#End Region

End Class
