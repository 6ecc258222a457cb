' Fills the combo boxes, shows or hides layout items and fills the fields of the client
' registration form, which is split across several partial files. CarregarListaDeCombos fills
' every combo once, and AlteraCamposFormulario later switches the layout by the selected person or
' contact type. AbreTelaPesquisaCliente and PreencheCampos share one client object,
' cadastro.Cliente: its store and code are set, its data is loaded, and its properties are copied
' into the editors. AcoesBotoesFormulario records the form mode in acaoFormulario, and
' VerificaPermissoes then applies the profile flags to the buttons. Option Compare Text makes the
' string comparisons here ignore case, so a contact type of "comercial" still matches "Comercial".
Option Compare Text

#Region "Imports"

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports GwCadastro.cadastro
Imports GwEnum
Imports GwLicenca
Imports CytaRio
Imports System.Net.WebRequestMethods

#End Region

Partial Public Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Combos"

    ''' <summary>
    ''' Each block tests the combo by reference and fills its fixed item list. A control that
    ''' matches none of the blocks is left unchanged, and Nothing returns at once.
    ''' </summary>
    Public Sub CarregaCombos(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try

            If IsNothing(combo) Then
                Exit Sub
            End If

            ' The order of these items matters, because AlteraCamposFormulario reads
            ' SelectedIndex: 0 is FISICA and 1 is JURIDICA.
            If combo Is cmbPessoa Then

                combo.Properties.Items.Clear()
                combo.Properties.Items.Add("FISICA")
                combo.Properties.Items.Add("JURIDICA")
                combo.SelectedIndex = 0

            End If

            If combo Is cmbTipoContato Then

                combo.Properties.Items.Clear()
                combo.Properties.Items.Add("Celular")
                combo.Properties.Items.Add("Comercial")
                combo.Properties.Items.Add("Residencial")
                combo.Properties.Items.Add("Principal")
                combo.Properties.Items.Add("Outros")
                combo.SelectedIndex = 0

            End If

            If combo Is cmbIndicadorIE Then

                combo.Properties.Items.Clear()
                ' The indicator list comes from the client object's dictionary values. No item is
                ' selected here, so the combo starts empty until PreencheCampos sets its text.
                combo.Properties.Items.AddRange(cadastro.Cliente.IndicadorIeLista(False).Values)

            End If


            ' Or evaluates both reference tests. The same region list serves the main address and
            ' the additional addresses, and the final empty item lets the user clear the region.
            If combo Is cmbRegiao Or combo Is cmbRegiaoEnderecosAdicionais Then

                combo.Properties.Items.Clear()
                combo.Properties.Items.Add("ZONA SUL")
                combo.Properties.Items.Add("ZONA LESTE")
                combo.Properties.Items.Add("ZONA OESTE")
                combo.Properties.Items.Add("ZONA NORTE")
                combo.Properties.Items.Add("CENTRO")
                combo.Properties.Items.Add("OSASCO E REGIAO")
                combo.Properties.Items.Add("GUARULHOS E REGIAO")
                combo.Properties.Items.Add("SANTO ANDRE E REGIAO")
                combo.Properties.Items.Add("OUTRAS")
                combo.Properties.Items.Add("")

            End If

            ' The state list comes from the client object, and the text is preset to "SP". A CEP
            ' lookup or a loaded client overwrites it later.
            If combo Is cmbEstado Or combo Is cmbEstadoEnderecosAdicionais Then

                combo.Properties.Items.Clear()
                combo.Properties.Items.AddRange(cadastro.Cliente.ObtemListaEstados)
                combo.Text = "SP"

            End If

            If combo.Equals(cmbTitulo) Then

                combo.Properties.Items.Clear()
                combo.Properties.Items.Add("Sr(o),")
                combo.Properties.Items.Add("Sr(a),")
                combo.SelectedIndex = 0

            End If

            ' cmbTipoContato also matches the block above, so its list is cleared and refilled
            ' here with the same five items and index 0.
            If combo Is cmbTipoContato Or combo Is cmbTipoContatosAdicionais Then

                combo.Properties.Items.Clear()
                combo.Properties.Items.Add("Celular")
                combo.Properties.Items.Add("Comercial")
                combo.Properties.Items.Add("Residencial")
                combo.Properties.Items.Add("Principal")
                combo.Properties.Items.Add("Outros")

                combo.SelectedIndex = 0

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

#End Region

#Region "Procedures"

    ''' <summary>
    ''' Builds the list of combos and runs CarregaCombos on each one, so every combo is filled with
    ''' its default selection before any client data is shown.
    ''' </summary>
    Public Sub CarregarListaDeCombos()
        Try
            Dim _ListaDeCombos As New List(Of DevExpress.XtraEditors.ComboBoxEdit)
            _ListaDeCombos.Add(Me.cmbPessoa)
            _ListaDeCombos.Add(Me.cmbTipoContato)
            _ListaDeCombos.Add(Me.cmbIndicadorIE)
            _ListaDeCombos.Add(Me.cmbRegiao)
            _ListaDeCombos.Add(Me.cmbRegiaoEnderecosAdicionais)
            _ListaDeCombos.Add(Me.cmbTitulo)
            _ListaDeCombos.Add(Me.cmbTipoContato)
            _ListaDeCombos.Add(Me.cmbTipoContatosAdicionais)
            _ListaDeCombos.Add(Me.cmbEstado)
            _ListaDeCombos.Add(Me.cmbEstadoEnderecosAdicionais)

            For Each combo As DevExpress.XtraEditors.ComboBoxEdit In _ListaDeCombos

                CarregaCombos(combo)

            Next

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub AlteraCamposFormulario(ByVal comboBox As DevExpress.XtraEditors.ComboBoxEdit)
        Try

            ' SelectedIndex follows the item order from CarregaCombos. Index 0 shows the
            ' individual-person fields, such as title, birthday and biometrics, and hides the
            ' state and municipal registrations. Index 1 does the reverse. Any other index, such
            ' as -1, leaves the layout as it is.
            If comboBox.Equals(cmbPessoa) Then
                Select Case cmbPessoa.SelectedIndex
                    Case 0
                        lciTxtRazao.Visibility = LayoutVisibility.Never
                        lciLblBiometria.Visibility = LayoutVisibility.Always
                        lciTxtInscricaoEstadual.Visibility = LayoutVisibility.Never
                        lciTxtinscricaoEstadualSt.Visibility = LayoutVisibility.Never
                        lciTxtInscricaoMunicipal.Visibility = LayoutVisibility.Never
                        lciCmbIndicadorIE.Visibility = LayoutVisibility.Never
                        lciCmbTitulo.Visibility = LayoutVisibility.Always
                        lciDtPckAniversario.Visibility = LayoutVisibility.Always
                        lciBtnBiometria.Visibility = LayoutVisibility.Always
                        lciTxtNumeroIdentificacao.Visibility = LayoutVisibility.Always
                        lciChkConsumidorFinal.Visibility = LayoutVisibility.Never
                        lciTxtNomeContato.Visibility = LayoutVisibility.Never
                        lciTxtNome.Text = "Nome Completo"
                        lciTxtCpfCnpj.Text = "CPF"
                        chkConsumidorFinal.Checked = True
                        TipoPessoa = TipoPessoaEnum.FISICA
                        ' A CPF has 11 digits and a CNPJ has 14, so the length limit follows the
                        ' person type.
                        txtCpf.Properties.MaxLength = 11
                        chkConsumidorFinal.Visible = False
                        txtNomeContato.Visible = False
                        tabGruposPenduras.PageVisible = False
                        tabLimitePendura.PageVisible = True
                    Case 1
                        lciTxtRazao.Visibility = LayoutVisibility.Always
                        lciLblBiometria.Visibility = LayoutVisibility.Never
                        lciTxtInscricaoEstadual.Visibility = LayoutVisibility.Always
                        lciTxtinscricaoEstadualSt.Visibility = LayoutVisibility.Always
                        lciTxtInscricaoMunicipal.Visibility = LayoutVisibility.Always
                        lciCmbIndicadorIE.Visibility = LayoutVisibility.Always
                        lciCmbTitulo.Visibility = LayoutVisibility.Never
                        lciDtPckAniversario.Visibility = LayoutVisibility.Never
                        lciBtnBiometria.Visibility = LayoutVisibility.Never
                        lciTxtNumeroIdentificacao.Visibility = LayoutVisibility.Never
                        lciChkConsumidorFinal.Visibility = LayoutVisibility.Always
                        lciTxtNomeContato.Visibility = LayoutVisibility.Always
                        lciTxtNome.Text = "Fantasia"
                        lciTxtCpfCnpj.Text = "CNPJ"
                        chkConsumidorFinal.Checked = False
                        TipoPessoa = TipoPessoaEnum.JURIDICA
                        txtCpf.Properties.MaxLength = 14
                        chkConsumidorFinal.Visible = True
                        txtNomeContato.Visible = True
                        tabGruposPenduras.PageVisible = True
                        tabLimitePendura.PageVisible = False
                End Select
            End If

            If comboBox.Equals(cmbTipoContato) Then
                ' Only "Comercial" shows the extension field. Text matching none of the cases
                ' leaves its visibility unchanged.
                Select Case cmbTipoContato.Text
                    Case "Celular"
                        lciTxtRamalContato.Visibility = LayoutVisibility.Never
                    Case "Comercial"
                        lciTxtRamalContato.Visibility = LayoutVisibility.Always
                    Case "Residencial"
                        lciTxtRamalContato.Visibility = LayoutVisibility.Never
                    Case "Principal"
                        lciTxtRamalContato.Visibility = LayoutVisibility.Never
                    Case "Outros"
                        lciTxtRamalContato.Visibility = LayoutVisibility.Never
                End Select
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try

            ' The mode must be stored before VerificaPermissoes runs, because that method reads
            ' acaoFormulario to decide whether the save button stays enabled.
            acaoFormulario = opcao

            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = False
                Case OperacoesFormularioEnum.ALTERAR
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = True
                ' CANCELAR changes no button, but the mode is still recorded and the permissions
                ' are still applied below.
                Case OperacoesFormularioEnum.CANCELAR

            End Select

            VerificaPermissoes()


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This method only ever disables buttons and never enables them. It must therefore run after
    ''' the button states are set: if the profile lacks edit rights, ALTERAR first enables Gravar
    ''' and then this method turns it off again.
    ''' </summary>
    Public Sub VerificaPermissoes()
        If Not PerfilGravar And acaoFormulario = OperacoesFormularioEnum.INSERIR Then
            btnGravar.Enabled = False
        End If

        If Not PerfilEditar And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
            btnGravar.Enabled = False
        End If

        If Not PerfilExcluir Then
            btnExcluir.Enabled = False
        End If
    End Sub

    Public Sub AbreTelaPesquisaCliente()
        Try

            ' Novo resets the form before the search, so a search that is cancelled leaves a blank
            ' form in insert mode.
            Novo() 'chama função que prepara o formulário

            ' The store comes from the first entry of the license client list, and an empty list
            ' throws into the catch below.
            cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            cadastro.Cliente.AbreFormularioProcuraCliente(formTouch)

            ' The search form leaves the chosen code in cadastro.Cliente.CodigoCliente. A value of
            ' 0 or less means no client was picked, and the form stays as Novo left it.
            If cadastro.Cliente.CodigoCliente > 0 Then

                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR) 'passa para estado de alteração se der retorno

                ' The code is written to txtCodigo because PreencheCampos reads the client code
                ' back from that box.
                txtCodigo.Text = cadastro.Cliente.CodigoCliente
                PreencheCampos() 'chama pra carregar as informações para editar

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With no grid, the method reloads the whole client from the code in txtCodigo. With one of
    ''' the two additional-data grids, it loads only the focused row of that grid into its editors.
    ''' CInt throws on a non-numeric code, and the catch then logs the error.
    ''' </summary>
    Public Sub PreencheCampos(Optional grid As GridView = Nothing)
        Try

            Dim dr As DataRow

            cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            cadastro.Cliente.CodigoCliente = CInt(txtCodigo.Text)

            If IsNothing(grid) Then
                cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO)

                txtLimitePessoal.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.LimitePendura)
                ' A code of 0 or less means the client has no linked company, so the box is left
                ' empty instead of showing 0.
                txtCodigoEmpresa.Text = IIf(cadastro.Cliente.CodigoEmpresaPendura > 0, cadastro.Cliente.CodigoEmpresaPendura, "")
                lblFantasiaEmpresa.Text = cadastro.Cliente.RazaoSocialEmpresaPendura
                cboGruposPenduras.Text = cadastro.Cliente.GrupoPendura
                txtCodigo.Text = cadastro.Cliente.CodigoCliente
                txtNome.Text = cadastro.Cliente.NomeCompleto
                txtRazao.Text = cadastro.Cliente.Sobrenome
                txtNumeroIdentificacao.Text = cadastro.Cliente.NumeroIdentificacao
                txtCpf.EditValue = cadastro.Cliente.CpfCnpj
                lblBiometria.Text = cadastro.Cliente.Biometria
                txtInscricaoEstadual.Text = cadastro.Cliente.InscricaoEstadual
                txtInscricaoMunicipal.Text = cadastro.Cliente.InscricaoMunicipal
                txtInscricaoEstadualSt.Text = cadastro.Cliente.InscricaoEstadualSt
                chkDesabilitado.Checked = cadastro.Cliente.Desabilitado
                chkConsumidorFinal.Checked = cadastro.Cliente.ConsumidorFinal
                chkClienteFidelidade.Checked = cadastro.Cliente.ClienteFidelidade
                ' The loyalty balance is looked up only for clients marked as loyalty clients.
                If chkClienteFidelidade.Checked Then
                    ConsultaSaldoFidelidade()
                End If


                cmbIndicadorIE.Text = cadastro.Cliente.IndicadorIE
                ' An empty type keeps the current person selection. A non-empty text such as
                ' "JURIDICA" selects the matching item.
                If Not cadastro.Cliente.TipoCliente = "" Then
                    cmbPessoa.Text = cadastro.Cliente.TipoCliente
                End If

                ' The stored Sexo value is used as the key into the dictionary from
                ' PreencheComboSexo, and the matching title text is shown.
                cmbTitulo.Text = cadastro.Cliente.PreencheComboSexo.Item(cadastro.Cliente.Sexo)
                ' When the stored birthday equals this exact text, the picker keeps whatever it
                ' already shows.
                If Not cadastro.Cliente.Aniversario = "1/1/2011 12:00:00 AM" Then
                    dtPckAniversario.Text = cadastro.Cliente.Aniversario
                End If

                ' The old photo is cleared first so it does not stay on screen while the new one
                ' loads in the background.
                pctEditFotoCliente.Image = Nothing
                utilitarios.ObterConfigServidor()
                ' The server settings are read first so that the base path is current. Backslashes
                ' in the stored path are turned into forward slashes to build a server path: for
                ' example, "fotos\12.jpg" becomes "fotos/12.jpg" after the base.
                Dim CaminhoCompleto As String = utilitarios.CaminhoCompletoServidorWamp & Replace(cadastro.Cliente.CaminhoFoto, "\", "/")

                pctEditFotoCliente.LoadAsync(utilitarios.CaminhoCompletoServidorWamp & Replace(cadastro.Cliente.CaminhoFoto, "\", "/"))

                CarregaGridEnderecosAdicionais()
                cadastro.Cliente.CarregaDadosEndereco(True)
                ' Only the first address supplies the address code and the delivery fee. The
                ' visible address fields come from the EnderecoAtivo properties. An empty list
                ' leaves the code and fee boxes unchanged.
                If cadastro.Cliente.Endereco.Count > 0 Then
                    txtCodigoEndereco.Text = cadastro.Cliente.Endereco.Item(0).IdEndereco
                    txtValorTaxa.Text = cadastro.Cliente.Endereco.Item(0).ValorTaxaEntrega
                End If
                txtCep.EditValue = cadastro.Cliente.EnderecoAtivoCep
                txtEndereco.Text = cadastro.Cliente.EnderecoAtivoEndereco
                txtNumero.Text = cadastro.Cliente.EnderecoAtivoNumero
                txtReferencia.Text = cadastro.Cliente.EnderecoAtivoReferencia
                txtComplemento.Text = cadastro.Cliente.EnderecoAtivoComplemento
                txtBairro.Text = cadastro.Cliente.EnderecoAtivoBairro
                txtCidade.Text = cadastro.Cliente.EnderecoAtivoCidade
                txtCodigoMunicipio.Text = cadastro.Cliente.EnderecoAtivoCodigoMunicipio
                cmbEstado.Text = cadastro.Cliente.EnderecoAtivoEstado

                CarregaGridContatosAdicionais()

                txtNomeContato.Text = cadastro.Cliente.NomeContato
                txtDddContato.Text = cadastro.Cliente.DddPesquisa
                txtTelefoneContato.EditValue = cadastro.Cliente.TelefonePesquisa
                txtRamalContato.Text = cadastro.Cliente.RamalContato
                txtEmailContato.Text = cadastro.Cliente.Email
                txtRedeSocialContato.Text = cadastro.Cliente.RedeSocial
            Else

                If grid Is grdViewContatosAdicionais Then
                    ' An empty grid or a grid with no focused row exits quietly. Otherwise the
                    ' row's "id" column selects the contact whose data is loaded into the contact
                    ' editors.
                    If Not grid.RowCount > 0 Then : Exit Sub : End If

                    dr = grid.GetFocusedDataRow

                    If IsNothing(dr) Then : Exit Sub : End If

                    cadastro.Cliente.carregaVariaveisContatoPeloIdTabelaContatosGerais(dr.Item("id"))

                    PreencheCamposContatosAdicionais()


                End If

                ' The same checks apply here, and the focused row's "id" goes straight to
                ' PreencheCamposEnderecosAdicionais. A grid that is neither of these two has no
                ' effect beyond the store and code set above.
                If grid Is grdViewEnderecosAdicionais Then

                    If Not grid.RowCount > 0 Then : Exit Sub : End If

                    dr = grid.GetFocusedDataRow

                    If IsNothing(dr) Then : Exit Sub : End If


                    PreencheCamposEnderecosAdicionais(dr.Item("id"))

                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets only the identity and registration fields. Address and contact editors keep their
    ''' contents.
    ''' </summary>
    Public Sub LimparCampos()
        Try


            ' A code of 0 makes ObterBiometria treat the form as having no client selected.
            txtCodigo.Text = 0
            txtLimitePessoal.Text = "0,00"
            txtNome.Text = ""
            txtRazao.Text = ""
            cmbTitulo.SelectedIndex = 0
            chkDesabilitado.Checked = False
            dtPckAniversario.Text = ""
            txtNumeroIdentificacao.Text = ""
            txtNumeroIdentificacao.Enabled = True
            txtCpf.EditValue = ""
            lblBiometria.Text = ""
            cmbIndicadorIE.Text = ""
            txtInscricaoEstadual.Text = ""
            txtInscricaoMunicipal.Text = ""
            txtInscricaoEstadualSt.Text = ""
            pctEditFotoCliente.Image = Nothing
            ' Index 0 returns the person type to FISICA.
            cmbPessoa.SelectedIndex = 0
            chkClienteFidelidade.Checked = False

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

#End Region

#Region "Funções"

    Public Sub ObterBiometria()
        Try

            ' A capture is only allowed for a loaded client. An empty, non-numeric or zero code
            ' stops here, before the reader is touched.
            If Not IsNumeric(txtCodigo.Text) OrElse CDbl(txtCodigo.Text) = 0 Then

                MsgBox("Selecione um Cliente!", MsgBoxStyle.Exclamation, "Cydarel")
                cmbPessoa.Focus()
                Exit Sub
            End If

            ' The button is disabled to prevent a second capture during this one, and DoEvents
            ' repaints the form before the blocking reader calls.
            btnBiometria.Enabled = False
            Application.DoEvents()

            ' When the reader fails to start, Ocorrencia holds the message shown to the user.
            If Not utilitarios.Biometria.IniciaLeitor Then

                btnBiometria.Enabled = True

                MsgBox(utilitarios.Biometria.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            lblBiometria.Text = "Leitor Ativo Aguarde..."
            Application.DoEvents()

            If Not utilitarios.Biometria.ObterBiometria Then

                utilitarios.Biometria.FinalizaLeitor()
                btnBiometria.Enabled = True
                lblBiometria.Text = ""
                MsgBox("Erro na leitura tente novamente!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' The reader is closed as soon as the capture succeeds, before the slower server
            ' steps. Every later failure path re-enables the button and clears the label.
            utilitarios.Biometria.FinalizaLeitor()
            lblBiometria.Text = ""

            If Not utilitarios.CriaDiretorioServidorPastaRaizGwFuncoes("Biometria") Then

                btnBiometria.Enabled = True

                utilitarios.Biometria.FinalizaLeitor()
                lblBiometria.Text = ""

                MsgBox("Erro ao criar pasta no servidor!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub

            End If

            If Not utilitarios.SalvaArquivoParaServidor("Biometria/", utilitarios.Biometria.CaminhoCompletoImagem) Then

                btnBiometria.Enabled = True

                utilitarios.Biometria.FinalizaLeitor()
                lblBiometria.Text = ""

                MsgBox("Erro ao gravar arquivo no servidor!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' After the upload, the image path is rebuilt as the server base, the "Biometria/"
            ' folder and Ocorrencia. The label then shows Ocorrencia.
            utilitarios.Biometria.CaminhoCompletoImagem = utilitarios.CaminhoCompletoServidorWamp & "Biometria/" & utilitarios.Biometria.Ocorrencia
            lblBiometria.Text = utilitarios.Biometria.Ocorrencia
            btnBiometria.Enabled = True

            MsgBox("Biometria gravada com sucesso!", vbInformation, "Cydarel")


        Catch ex As Exception
            ' On any exception the button and label are restored and the reader is closed, so the
            ' user can retry.
            btnBiometria.Enabled = True
            lblBiometria.Text = ""
            utilitarios.Biometria.FinalizaLeitor()
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the main and additional-address CEP boxes are handled. Any other text box falls through
    ''' and nothing happens.
    ''' </summary>
    Public Sub BuscarCep(ByVal textBox As DevExpress.XtraEditors.TextEdit)
        Try

            If textBox Is txtCep Or textBox Is txtCepEnderecosAdicionais Then

                ' An empty CEP returns without a message. Under Option Compare Text, an EditValue
                ' of Nothing also compares equal to "".
                If textBox.EditValue = "" Then
                    Exit Sub
                End If

                Dim cep As Object = textBox.EditValue

                Dim _cep As New cls_cep

                ' A CEP with non-numeric characters, such as "0131A100", is rejected and focus
                ' returns to the box.
                If Not IsNumeric(textBox.EditValue) Then
                    MsgBox("CEP Inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                    textBox.Focus()
                    Exit Sub
                End If


                If textBox Is txtCep Then

                    ' The lookup result replaces the new cls_cep instance. Its fields are copied
                    ' into the main address: localidade goes to the city, logradouro to the
                    ' street, uf to the state and ibge to the municipality code.
                    _cep = utilitarios.ConsultaCep(textBox.Text)
                    txtCidade.Text = _cep.localidade
                    txtEndereco.Text = _cep.logradouro
                    cmbEstado.Text = _cep.uf
                    txtBairro.Text = _cep.bairro
                    txtComplemento.Text = _cep.complemento
                    txtCodigoMunicipio.Text = _cep.ibge

                End If

                If textBox Is txtCepEnderecosAdicionais Then

                    ' The same lookup fills the additional-address editors, so the two address
                    ' sections never overwrite each other.
                    _cep = utilitarios.ConsultaCep(textBox.Text)
                    txtCidadeEnderecosAdicionais.Text = _cep.localidade
                    txtEnderecosAdicionais.Text = _cep.logradouro
                    cmbEstadoEnderecosAdicionais.Text = _cep.uf
                    txtBairroEnderecosAdicionais.Text = _cep.bairro
                    txtComplementosEnderecosAdiconais.Text = _cep.complemento
                    txtCodigoMunicipioEnderecosAdicionais.Text = _cep.ibge

                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

#End Region

End Class
