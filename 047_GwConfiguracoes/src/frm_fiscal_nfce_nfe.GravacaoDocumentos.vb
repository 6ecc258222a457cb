' Partial form code that checks and saves fiscal numbering for NFC-e, NF-e and NFS-e, deletes and
' tests digital certificates, and fills or toggles the multi-NFC-e and multi-SAT panels. Each save
' or test action validates the textbox values in a fixed order. On the first failing check it
' shows an error and exits. Otherwise it may ask for confirmation, then passes the values to
' GwFiscal.Emissor.Funcoes, configuracaoDll or cls_configuracao and shows a success message. The
' form-level objects fiscal, nfe and configuracoes are created when an action needs them, and most
' actions set them back to Nothing afterwards. Exceptions go to ErroGeral.GravaErro or
' UtilitariosDll.GravaErroGeral instead of propagating.
Imports GwEnum
Imports GwFiscal
Imports GwLicenca
Imports System.IO.Compression
Imports GwEnum.Enuns
Imports MireVel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports CytaRio
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frm_fiscal_nfce_nfe
    Inherits Form

    ''' <summary>
    ''' Saves the NFC-e series and starting number. The series must be numeric and greater than
    ''' zero, while the number only has to be numeric and not negative. For example, series "1" with
    ''' number "0" passes, but series "0" is rejected. The confirmation defaults to No, so pressing
    ''' Enter cancels the change.
    ''' </summary>
    Public Sub GravarNFCe()
        Try
            ' Each IsNumeric check comes before its CInt, so non-numeric text never reaches the
            ' conversion. A numeric value outside the Integer range still makes CInt throw, and
            ' the Catch logs it.
            If Not IsNumeric(txtNfceSerie.Text) Then
                MessageBox.Show("Necessário informar o numero da série NFCe!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNfceSerie.Focus()
                Exit Sub
            ElseIf CInt(txtNfceSerie.Text) <= 0 Then
                MessageBox.Show("Necessário informar o numero da série NFCe!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNfceSerie.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtNFCeNumero.Text) Then
                MessageBox.Show("Necessário informar o numero da NFCe!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNFCeNumero.Focus()
                Exit Sub
            ElseIf CInt(txtNFCeNumero.Text) < 0 Then
                MessageBox.Show("Necessário informar o numero da NFCe!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNFCeNumero.Focus()
                Exit Sub
            ElseIf MessageBox.Show("Você confirma a alteração da série e numero da NFCe?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' Reuses an existing fiscal instance if one is already set, and creates one only when
            ' the field is empty.
            If IsNothing(fiscal) Then
                fiscal = New GwFiscal.Emissor.Funcoes()
            End If

            ' The series is passed as text and the number as an Integer, together with the gwVenda
            ' emitter type and the current user's code and full name.
            fiscal.NFCeGravaConfig(txtNfceSerie.Text, CInt(txtNFCeNumero.Text), TipoEmissorSistema.gwVenda, Usuario.Codigo, Usuario.NomeCompleto)
            fiscal = Nothing
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Clears fiscal on failure as well, so the next call builds a fresh instance.
            fiscal = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' setor 0 works on the main certificate, using txtTipoCertificado and the store picked in
    ''' lupEmpresas. setor 1 works on the multi-NFC-e certificate, using the store id held in
    ''' lblidlojaMultNFCe.
    ''' </summary>
    Public Sub ExcluirCertificado(setor As GwEnum.Enuns.ConfigMultNFCe)

        Dim IdLoja As Integer
        Try
            Select Case setor
                Case 0
                    If String.IsNullOrEmpty(txtTipoCertificado.Text) Then
                        MessageBox.Show("Nenhum certificado selecionado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Case 1
                    If String.IsNullOrEmpty(lblCaminhoCertificadoMultNFCe.Text) Then
                        MessageBox.Show("Nenhum certificado selecionado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    ElseIf Not IsNumeric(lblidlojaMultNFCe.Text) Then
                        MessageBox.Show("Nenhum certificado selecionado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
            End Select

            ' Confirmation defaults to No, and nothing has been changed yet if the user declines.
            If MessageBox.Show("Você confirma a exclusão deste certificado?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            configuracoes = New cls_configuracao()
            Select Case setor

                Case 0
                    ' GetColumnValue returns an Object, which is converted implicitly to Integer
                    ' for the store id.
                    IdLoja = lupEmpresas.GetColumnValue("IdLoja")
                Case 1
                    IdLoja = lblidlojaMultNFCe.Text

            End Select

            ' The deletion receives the store id, the setor value and the cash register number
            ' taken from the first licensed client.
            configuracoes.FiscalNfceNfe.ExcluiCertificado(IdLoja, setor, licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            configuracoes = Nothing

            ' After deletion, the main panel reloads its certificate field from storage, while the
            ' multi-NFC-e panel just clears the path and password it was showing.
            Select Case setor
                Case 0
                    CarregaCampocertificado()
                Case 1
                    lblCaminhoCertificadoMultNFCe.Text = ""
                    txtSenhaCertificadoMultNFCe.Text = ""
            End Select

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks that certificate data is filled in, then asks SEFAZ for the NFC-e service status of
    ''' the chosen store through a new Funcoes instance. The button for the active panel is disabled
    ''' during the query, so it cannot be triggered twice. It is re-enabled on both the normal path
    ''' and the error path.
    ''' </summary>
    Public Sub TesteCertificado(local As GwEnum.Enuns.ConfigMultNFCe)

        Dim idLoja As Integer
        Try
            Select Case local

                Case 0
                    ' A1 certificates need only the certificate field. Any other model text needs
                    ' both the serial and the provider name.
                    If cboCertificadoModelo.Text = "A1" Then
                        If String.IsNullOrEmpty(txtTipoCertificado.Text) Then
                            MessageBox.Show("Necessário informar o certificado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Else
                        If String.IsNullOrEmpty(txtSerial.Text) Or String.IsNullOrEmpty(txtNomeProvedor.Text) Then
                            MessageBox.Show("Necessário informar o certificado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If

                    idLoja = lupEmpresas.GetColumnValue("IdLoja")
                    btnTesteCertificado.Enabled = False

                Case 1
                    If String.IsNullOrEmpty(lblCaminhoCertificadoMultNFCe.Text) Then
                        MessageBox.Show("Necessário informar o certificado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub

                    ElseIf String.IsNullOrEmpty(txtSenhaCertificadoMultNFCe.Text) Then
                        MessageBox.Show("Necessário informar a senha do certificado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub


                    ElseIf String.IsNullOrEmpty(lblidlojaMultNFCe.Text) Then
                        MessageBox.Show("Necessário informar o id da loja!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub

                    ElseIf Not IsNumeric(lblidlojaMultNFCe.Text) Then
                        MessageBox.Show("Necessário informar o id da loja!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    btnConfrmaCertMultNFCe.Enabled = False

                    idLoja = lblidlojaMultNFCe.Text

            End Select

            nfe = New GwFiscal.Emissor.Funcoes()

            ' StatusServico returns a Boolean for the store and the NFC-e model, and that Boolean
            ' picks the success or the error message. A False result is reported to the user and
            ' is not treated as an exception.
            If nfe.StatusServico(idLoja, GwEnum.Enuns.DFeModeloDocumento.NFce) Then
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Erro ao consultar o status no sefaz", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' The DLL is finalized before the reference is dropped, so each test starts and ends
            ' its own emitter session.
            nfe.FinalizarDll()
            nfe = Nothing

            Select Case local
                Case 0
                    btnTesteCertificado.Enabled = True
                Case 1
                    btnConfrmaCertMultNFCe.Enabled = True

            End Select

        Catch ex As Exception
            Select Case local
                Case 0
                    btnTesteCertificado.Enabled = True
                Case 1
                    btnConfrmaCertMultNFCe.Enabled = True

            End Select
            ' The exception may happen before nfe is created, so FinalizarDll is called only when
            ' an instance exists.
            If nfe IsNot Nothing Then nfe.FinalizarDll()
            nfe = Nothing

            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the NF-e environment, series and number for the store selected in lupEmpresas. An
    ''' ItemIndex below zero means no store is selected. As with NFC-e, the series must be greater
    ''' than zero and the number may be zero.
    ''' </summary>
    Public Sub GravaNFe()
        Try
            If lupEmpresas.ItemIndex < 0 Then
                MsgBox("Nenhuma empresa selecionada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            ElseIf Not IsNumeric(txtNFeSerie.Text) Then
                MessageBox.Show("Série da NFe inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNFeSerie.Focus()
                Exit Sub
            ElseIf CInt(txtNFeSerie.Text) <= 0 Then
                MessageBox.Show("Série da NFe inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNFeSerie.Focus()
                Exit Sub
            ElseIf Not IsNumeric(txtNFeNumero.Text) Then
                MessageBox.Show("Numero da NFe inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNFeNumero.Focus()
                Exit Sub
            ElseIf CInt(txtNFeNumero.Text) < 0 Then
                MessageBox.Show("Numero da NFe inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNFeNumero.Focus()
                Exit Sub
            End If

            ' The homologation flag, series and number are placed on configuracaoDll.Geral first,
            ' and only then is GravaNFe called with the store id and the user.
            configuracaoDll.Geral.NfeHomologacao = chkNFeHomologacao.Checked
            configuracaoDll.Geral.NfeSerie = txtNFeSerie.Text
            configuracaoDll.Geral.NfeNumero = txtNFeNumero.Text
            configuracaoDll.GravaNFe(lupEmpresas.GetColumnValue("IdLoja"), Usuario.Codigo, Usuario.Nome)
            ' Reloads the NF-e data for the same store, so the form shows what was actually
            ' stored.
            CarregaDadosNFe(lupEmpresas.GetColumnValue("IdLoja"))

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the A1 layout first, showing the certificate path and hiding the serial and password.
    ''' Only the exact text "A3" switches to the serial and password fields, so any other value
    ''' keeps the A1 layout.
    ''' </summary>
    Public Sub HabilitaCamposCertificaoA1()

        Try
            lciCertificadoSerial.Visibility = LayoutVisibility.Never
            lciSenhaCertificado.Visibility = LayoutVisibility.Never
            lciCertificadoCaminho.Visibility = LayoutVisibility.Always

            If cboCertificadoModelo.Text = "A3" Then

                lciCertificadoSerial.Visibility = LayoutVisibility.Always
                lciSenhaCertificado.Visibility = LayoutVisibility.Always
                lciCertificadoCaminho.Visibility = LayoutVisibility.Never

            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Enables or disables all multi-SAT layout items together from a single flag.
    ''' </summary>
    Private Sub HabilitarCamposMultiSat(habilita As Boolean)
        Try
            lciTxtChaveLicencaGw.Enabled = habilita
            lciLblCnpjMultiSat.Enabled = habilita
            lciLblIeMultiSat.Enabled = habilita
            lciLblImMultiSat.Enabled = habilita
            lciLblRazaoMultiSat.Enabled = habilita
            lciBtnObterLicecaMultiSat.Enabled = habilita
            lciLblIdloja.Enabled = habilita

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the license for the key typed in the multi-NFC-e panel and fills the panel labels
    ''' from the first record returned. A count of zero or less means the key matched nothing, and
    ''' the labels keep their previous values.
    ''' </summary>
    Public Sub ConsultaLicenca()
        Try
            licenca.GetLicenca(txtChaveMultNFCe.Text)
            If licenca.DadosLicenca.licenca.Count <= 0 Then
                MessageBox.Show(Me, "Não foi possível obter dados da licença com a chave informada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            lblidlojaMultNFCe.Text = licenca.DadosLicenca.licenca(0).codigo
            lblFantasiaMultNFCe.Text = licenca.DadosLicenca.licenca(0).nome_fantasia
            lblRazaoMultNFCe.Text = licenca.DadosLicenca.licenca(0).sobrenome_razao
            lblCnpjMultNFCe.Text = licenca.DadosLicenca.licenca(0).cnpj
            lblieMultNFCe.Text = licenca.DadosLicenca.licenca(0).ie
            lblimMultNFCe.Text = licenca.DadosLicenca.licenca(0).im
            ' lblCodigoVinculacao is also written by CarregarDadosMultiSat, so whichever lookup
            ' runs last decides its text.
            lblCodigoVinculacao.Text = licenca.DadosLicenca.licenca(0).chave_sat
            ' Builds one comma-separated address line. The state code (2 digits) is derived from
            ' uf, and the municipality code (7 digits) from the city and uf. The area code and
            ' phone are joined with no separator, so "11" and "5555" appear as "115555".
            lblEnderecoMult.Text = licenca.DadosLicenca.licenca(0).cep & ", " &
                                    licenca.DadosLicenca.licenca(0).endereco & " " &
                                    licenca.DadosLicenca.licenca(0).numero & ", " &
                                    licenca.DadosLicenca.licenca(0).complemento & ", " &
                                    licenca.DadosLicenca.licenca(0).bairro & ", " &
                                    licenca.DadosLicenca.licenca(0).cidade & ", " &
                                    licenca.DadosLicenca.licenca(0).estado & ", " &
                                    UtilitariosDll.ObterCodigoEstado2Digitos(licenca.DadosLicenca.licenca(0).uf) & ", " &
                                    UtilitariosDll.ObterCodigoMunicipio7Digitos(licenca.DadosLicenca.licenca(0).cidade, licenca.DadosLicenca.licenca(0).uf) & ", " &
                                    licenca.DadosLicenca.licenca(0).ddd1 & licenca.DadosLicenca.licenca(0).telefone1 & ", " &
                                    licenca.DadosLicenca.licenca(0).email_financeiro & ", " &
                                    licenca.DadosLicenca.licenca(0).regime_empresa

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup as ConsultaLicenca, but keyed on the multi-SAT license textbox. It fills only
    ''' the id, company name, tax ids and binding code.
    ''' </summary>
    Private Sub CarregarDadosMultiSat()
        Try
            licenca.GetLicenca(txtLicencaGwMultiSat.Text)
            If licenca.DadosLicenca.licenca.Count <= 0 Then
                MessageBox.Show(Me, "Não foi possível obter dados da licença com a chave informada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            lblIdLojaMultiSat.Text = licenca.DadosLicenca.licenca(0).codigo
            lblRazaoMultiSat.Text = licenca.DadosLicenca.licenca(0).sobrenome_razao
            lblCnpjMultiSat.Text = licenca.DadosLicenca.licenca(0).cnpj
            lblIeMultiSat.Text = licenca.DadosLicenca.licenca(0).ie
            lblImMultiSat.Text = licenca.DadosLicenca.licenca(0).im
            lblCodigoVinculacao.Text = licenca.DadosLicenca.licenca(0).chave_sat

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the multi-SAT labels and the license key textbox.
    ''' </summary>
    Private Sub LimparCamposMultiSat()
        Try
            lblCnpjMultiSat.Text = ""
            lblIeMultiSat.Text = ""
            lblImMultiSat.Text = ""
            lblRazaoMultiSat.Text = ""
            txtLicencaGwMultiSat.Text = ""
            lblIdLojaMultiSat.Text = ""
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the NFS-e series, number and lot. Any non-numeric field is first replaced with "0", so
    ''' the zero-or-less checks that follow reject it with a message and the field shows 0. Unlike
    ''' NFC-e and NF-e, the number must be greater than zero here.
    ''' </summary>
    Public Sub GravarNFSe()
        Try
            If Not IsNumeric(txtNfseNumero.Text) Then txtNfseNumero.Text = "0"
            If Not IsNumeric(txtNfseSerie.Text) Then txtNfseSerie.Text = "0"
            If Not IsNumeric(txtLote.Text) Then txtLote.Text = "0"


            ' The checks convert with CLng, but the duplicate lookup below converts the number
            ' with CInt. A number above the Integer range therefore passes these checks and then
            ' throws into the Catch.
            If CLng(txtNfseSerie.Text) <= 0 Then
                MessageBox.Show("Numero de série inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf CLng(txtNfseNumero.Text) <= 0 Then
                MessageBox.Show("Numero inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf CLng(txtLote.Text) <= 0 Then
                MessageBox.Show("Numero lote!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If IsNothing(fiscal) Then
                fiscal = New GwFiscal.Emissor.Funcoes()
            End If
            ' The pair is refused if it already exists as cancelled or as authorized for this
            ' machine, ERP and document model. Both lookups must come back false before anything
            ' is saved.
            If fiscal.VerificaSeExisteSerieNumeroEmitido(txtNfseSerie.Text, CInt(txtNfseNumero.Text), TipoEmissorSistema.gwNFSe, GwFiscal.OpcaoConsulta.consultaCanceladaNumeroMaquinaERPModeloDocumento) Then
                MessageBox.Show("Numeração já em uso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf fiscal.VerificaSeExisteSerieNumeroEmitido(txtNfseSerie.Text, CInt(txtNfseNumero.Text), TipoEmissorSistema.gwNFSe, GwFiscal.OpcaoConsulta.consultaAutorizadaNumeroMaquinaERPModeloDocumento) Then
                MessageBox.Show("Numeração já em uso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The NFS-e tax regime is reset to NaoInformado before every save.
            configuracaoDll.Geral.NfseRegimeTributario = GwEnum.Enuns.RegimeTributario.NaoInformado
            ' The store id comes from the first licensed client, not from the lupEmpresas
            ' selection used by the NF-e save.
            configuracaoDll.GravarFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, txtNfseSerie.Text, txtNfseNumero.Text, txtLote.Text)


            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Errors from this method go to UtilitariosDll.GravaErroGeral under the gwVendas
            ' module, not to ErroGeral.
            UtilitariosDll.GravaErroGeral(ex, (ModuloSistema.gwVendas), True)
        End Try
    End Sub
    ''' <summary>
    ''' Only the "SEFAZ" issuing standard shows the offline NFC-e option. In that case the checkbox
    ''' is restored from the stored NfceCupomOffLine setting. With any other standard the option is
    ''' hidden and forced off.
    ''' </summary>
    Public Sub HabilitarOfflineStyle()
        Dim atividade As String

        Try

            atividade = cboPadraoEmissao.Text

            If atividade = "SEFAZ" Then

                lciNfceOffline.Visibility = LayoutVisibility.Always
                chkNfceOff.Checked = configuracaoDll.Geral.NfceCupomOffLine

            Else
                lciNfceOffline.Visibility = LayoutVisibility.Never
                chkNfceOff.Checked = False
            End If

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, ModuloSistema.gwVendas, True)
        End Try



    End Sub
    ''' <summary>
    ''' The eight multi-NFC-e controls always follow chkHabilitaMultNFCe: all are enabled when it is
    ''' checked, and all are disabled otherwise.
    ''' </summary>
    Public Sub HabilitaCamposMultNFCe()
        Try
            If Not chkHabilitaMultNFCe.Checked Then
                btnConsultaLicencaNFCe.Enabled = False
                txtChaveMultNFCe.Enabled = False
                txtidCscMultNFCe.Enabled = False
                txtCodigoSegMultNFCe.Enabled = False
                txtSenhaCertificadoMultNFCe.Enabled = False
                btnAbrirCertMultNFCe.Enabled = False
                btnExcluirCertMultNFCe.Enabled = False
                btnConfrmaCertMultNFCe.Enabled = False

            Else
                txtChaveMultNFCe.Enabled = True
                btnConsultaLicencaNFCe.Enabled = True
                txtidCscMultNFCe.Enabled = True
                txtCodigoSegMultNFCe.Enabled = True
                txtSenhaCertificadoMultNFCe.Enabled = True
                btnAbrirCertMultNFCe.Enabled = True
                btnExcluirCertMultNFCe.Enabled = True
                btnConfrmaCertMultNFCe.Enabled = True
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
End Class
