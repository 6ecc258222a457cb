' Drives the client form's secondary tabs: additional contacts, additional addresses, pendura
' groups with credit limits, the loyalty balance and reading a card number from an NFC reader.
' Most methods first copy the form's client code, the store id from the first licence entry and
' sometimes the operator into the shared cadastro.Cliente object, then call its load, save or
' delete routine, so those properties must be set before each call. After a save or delete the
' matching grid is reloaded. Async client calls are waited on with GetAwaiter().GetResult(), which
' blocks the UI thread until they finish. Most methods log exceptions through
' utilitarios.GravaErroGeral instead of rethrowing them.
Option Compare Text

Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Export.Pdf
Imports GwClienteLogic
Imports GwComunicacao
Imports MireVel
Imports GwEnum
Imports GwFidelidadeDll.Classes
Imports GwLicenca

Partial Public Class frm_clientes_cadastro_novo
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' Asks for confirmation before checking the grid, with No as the default button. It then takes
  ''' the "id" column of the focused row as CodigoContato, sets the store and operator context, and
  ''' reloads the contact grid only when ExcluirContato returns True. A False result shows no
  ''' message.
  ''' </summary>
  Public Sub ExcluirContato()
    Try
      If MsgBox("Tem certeza de que deseja excluir este contato?", vbQuestion + vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then Return

      If Not grdViewContatosAdicionais.RowCount > 0 Then
        MsgBox("Não há contatos na lista para excluídos!", vbExclamation, "Cydarel")
        Exit Sub
      End If

      ' GetFocusedDataRow gives Nothing when no data row is focused, so this check stops the
      ' delete before row.Item is read.
      Dim row As DataRow = grdViewContatosAdicionais.GetFocusedDataRow()
      If IsNothing(row) Then
        MsgBox("Por favor selecione pelo menos um contato para ser excluído!", vbExclamation, "Cydarel")
        Exit Sub
      End If

      cadastro.Cliente.CodigoContato = row.Item("id")
      cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
      cadastro.Cliente.NomeOperador = NomeOperadorLogado
      cadastro.Cliente.CodigoOperador = CodigoOperadorLogado
      If cadastro.Cliente.ExcluirContato Then
        MsgBox("O contato foi excluído com sucesso!", vbInformation, "Cydarel")
        CarregaGridContatosAdicionais()
      End If

    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Copies contact values already held in cadastro.Cliente into the editors, so that object must
  ''' have been loaded with the chosen contact first. The phone goes through EditValue rather than
  ''' Text.
  ''' </summary>
  Public Sub PreencheCamposContatosAdicionais()
    Try
      cmbTipoContatosAdicionais.Text = cadastro.Cliente.TipoContato
      txtNomeContatosAdicionais.Text = cadastro.Cliente.NomeContato
      txtDddContatosAdicionais.Text = cadastro.Cliente.DddPesquisa
      txtTelefoneContatosAdicionais.EditValue = cadastro.Cliente.TelefonePesquisa
      txtRamalContatosAdicionais.Text = cadastro.Cliente.RamalContato
      txtEmailContatosAdicionais.Text = cadastro.Cliente.Email
      txtRedeSocialContatosAdicionais.Text = cadastro.Cliente.RedeSocial
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Puts the contact editors back to their empty state, with the type combo on its first item.
  ''' </summary>
  Public Sub LimparCamposContatosAdicionais()
    Try
      cmbTipoContatosAdicionais.SelectedIndex = 0
      txtNomeContatosAdicionais.Text = ""
      txtDddContatosAdicionais.Text = ""
      txtTelefoneContatosAdicionais.Text = ""
      txtRamalContatosAdicionais.Text = ""
      txtEmailContatosAdicionais.Text = ""
      txtRedeSocialContatosAdicionais.Text = ""
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Does nothing while the client code is empty or "0", so an unsaved client never queries
  ''' addresses. Any other text, including non-numeric text, goes on to the CodigoCliente
  ''' assignment, and a failure there is logged by the catch.
  ''' </summary>
  Public Sub CarregaGridEnderecosAdicionais()
    Try
      If txtCodigo.Text = "" Or txtCodigo.Text = "0" Then
        Exit Sub
      End If

      cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
      cadastro.Cliente.CodigoCliente = txtCodigo.Text
      ' Clearing the DataSource first makes the grid drop its previous binding before the freshly
      ' loaded result is attached.
      grdControlEnderecosAdicionais.DataSource = Nothing
      grdControlEnderecosAdicionais.DataSource = cadastro.Cliente.CarregaDadosEndereco(False)
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Saves one address for the current client by wrapping it in a one-element list for
  ''' GravaEndereco. Free-text fields go through RemoveAcentuacao with identical flags, while the
  ''' CEP is stored as typed. Estado gets the full state name looked up from the combo's
  ''' abbreviation, and Uf keeps the abbreviation itself. Afterwards the address grid is reloaded
  ''' and PreencheCampos(Nothing) is called.
  ''' </summary>
  Public Sub GravarEnderecoAdicional()
    Try
      ' OrElse keeps CDbl from running on non-numeric text. An invalid code sends the user to the
      ' quick-registration tab to create or pick a client.
      If Not IsNumeric(txtCodigo.Text) OrElse CDbl(txtCodigo.Text) <= 0 Then
        MsgBox("Por favor insira um novo cliente, ou selecione um cliente válido!", vbExclamation, "Cydarel")
        tabPnlCadastroClientes.SelectedTabPage = tabCadastroRapido
        cmbPessoa.Focus()
        Exit Sub
      End If

      Dim novoEndereco As New cls_cliente_endereco
      Dim novoListaEndereco As New List(Of cls_cliente_endereco)
      cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
      cadastro.Cliente.CodigoCliente = CInt(txtCodigo.Text)
      novoEndereco.Ativo = chkEnderecoAtivoAdicional.Checked
      novoEndereco.Bairro = utilitarios.RemoveAcentuacao(txtBairroEnderecosAdicionais.Text, False, True, 0L, False, False, False, False, False)
      novoEndereco.Cep = txtCepEnderecosAdicionais.Text
      novoEndereco.Cidade = utilitarios.RemoveAcentuacao(txtCidadeEnderecosAdicionais.Text, False, True, 0L, False, False, False, False, False)
      novoEndereco.Complemento = utilitarios.RemoveAcentuacao(txtComplementosEnderecosAdiconais.Text, False, True, 0L, False, False, False, False, False)
      novoEndereco.Endereco = utilitarios.RemoveAcentuacao(txtEnderecosAdicionais.Text, False, True, 0L, False, False, False, False, False)
      novoEndereco.Estado = utilitarios.ObterNomeEstadoPelaSigla(cmbEstadoEnderecosAdicionais.Text)
      novoEndereco.Numero = utilitarios.RemoveAcentuacao(txtNumeroEnderecosAdicionais.Text, False, True, 0L, False, False, False, False, False)
      novoEndereco.Referencia = utilitarios.RemoveAcentuacao(txtReferenciaEnderecosAdiconais.Text, False, True, 0L, False, False, False, False, False)
      novoEndereco.Uf = cmbEstadoEnderecosAdicionais.Text
      novoListaEndereco.Add(novoEndereco)
      cadastro.Cliente.GravaEndereco(novoListaEndereco)
      CarregaGridEnderecosAdicionais()
      PreencheCampos(Nothing)
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Follows the same confirm, then check rows, then check focus order as ExcluirContato. The id is
  ''' written into the first element of cadastro.Cliente.Endereco, so that list must already hold at
  ''' least one entry from an earlier load. Otherwise Item(0) throws and the error is only logged.
  ''' </summary>
  Public Sub ExcluirEndereco()
    Try
      If MsgBox("Tem certeza de que deseja excluir este endereço?", vbQuestion + vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then Return

      If Not grdViewEnderecosAdicionais.RowCount > 0 Then
        MsgBox("Não há endereços na lista para serem excluídos!", vbExclamation, "Cydarel")
        Exit Sub
      End If

      Dim row As DataRow = grdViewEnderecosAdicionais.GetFocusedDataRow()
      If IsNothing(row) Then
        MsgBox("Selecione pelo menos um endereço para ser excluído!", vbExclamation, "Cydarel")
        Exit Sub
      End If

      cadastro.Cliente.Endereco.Item(0).IdEndereco = row.Item("id")
      cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
      cadastro.Cliente.NomeOperador = NomeOperadorLogado
      cadastro.Cliente.CodigoOperador = CodigoOperadorLogado
      ' The grid is reloaded only on a True result, so a failed delete leaves the list as it was.
      If cadastro.Cliente.ExcluirEndereco Then
        MsgBox("O endereço foi excluído com sucesso!", vbInformation, "Cydarel")
        CarregaGridEnderecosAdicionais()
      End If
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Reloads the client's addresses and then reads them from cadastro.Cliente.Endereco. It relies
  ''' on CarregaDadosEndereco filling that property and ignores the returned value. The first
  ''' address whose IdEndereco equals Id fills the editors, and the loop stops there. With no match
  ''' the editors keep their previous values.
  ''' </summary>
  Public Sub PreencheCamposEnderecosAdicionais(Id As Integer)
    Try
      Dim novoListaEndereco As New List(Of cls_cliente_endereco)
      cadastro.Cliente.CarregaDadosEndereco(False)
      novoListaEndereco = cadastro.Cliente.Endereco
      For Each endereco As cls_cliente_endereco In novoListaEndereco
        If endereco.IdEndereco = Id Then
          txtCodigoEnderecosAdicionais.Text = endereco.IdEndereco
          txtCepEnderecosAdicionais.EditValue = endereco.Cep
          txtEnderecosAdicionais.Text = endereco.Endereco
          txtNumeroEnderecosAdicionais.Text = endereco.Numero
          txtReferenciaEnderecosAdiconais.Text = endereco.Referencia
          txtComplementosEnderecosAdiconais.Text = endereco.Complemento
          txtBairroEnderecosAdicionais.Text = endereco.Bairro
          txtCidadeEnderecosAdicionais.Text = endereco.Cidade
          cmbRegiaoEnderecosAdicionais.Text = endereco.Regiao
          txtCodigoMunicipioEnderecosAdicionais.Text = endereco.CodigoMunicipio
          cmbEstadoEnderecosAdicionais.Text = endereco.Uf
          ' The delivery fee is formatted as Brazilian currency with 2 decimals. For example, 5.5
          ' should display as "5,50".
          txtTaxaEnderecosAdicionais.Text = utilitarios.FormataMoedaBrasil(CDec(endereco.ValorTaxaEntrega), True, 2)
          chkEnderecoAtivoAdicional.Checked = endereco.Ativo
          Exit For
        End If
      Next

    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Resets the address editors for a new entry: code 0, state "SP", and the active box unchecked.
  ''' </summary>
  Public Sub LimparCamposEnderecosAdicionais()
    Try
      txtCodigoEnderecosAdicionais.Text = 0
      txtCepEnderecosAdicionais.EditValue = ""
      txtEnderecosAdicionais.Text = ""
      txtNumeroEnderecosAdicionais.Text = ""
      txtReferenciaEnderecosAdiconais.Text = ""
      txtComplementosEnderecosAdiconais.Text = ""
      txtBairroEnderecosAdicionais.Text = ""
      txtCidadeEnderecosAdicionais.Text = ""
      cmbRegiaoEnderecosAdicionais.Text = ""
      txtCodigoMunicipioEnderecosAdicionais.Text = ""
      cmbEstadoEnderecosAdicionais.Text = "SP"
      txtTaxaEnderecosAdicionais.Text = ""
      chkEnderecoAtivoAdicional.Checked = False
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' Shows or hides both loyalty layout items together, depending on whether the program is enabled
  ''' for IdLojaCadastro. There is no Try, so any exception reaches the caller.
  ''' </summary>
  Public Sub HabilitadoFidelidade()
    Dim fidelidade As New Cls_fidelidade
    If fidelidade.HabilitadoFidelidade(IdLojaCadastro) Then
      lciFidelidadeCheck.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      lciSaldoFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    Else
      lciFidelidadeCheck.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      lciSaldoFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End If
  End Sub

  ''' <summary>
  ''' Queries the balance by the client's CpfCnpj. On success it makes the balance item visible and
  ''' shows the points from the response. On failure only the button text changes, and the item's
  ''' visibility stays as it was.
  ''' </summary>
  Public Sub ConsultaSaldoFidelidade()
    Dim fidelidade As New Cls_fidelidade
    Dim gwCliente As New GwFidelidadeDll.Models.GwClienteModel()
    gwCliente.CpfCnpj = cadastro.Cliente.CpfCnpj
    If fidelidade.ConsultarSaldo(gwCliente) Then
      lciSaldoFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      btnSaldo.Text = "Saldo de " & fidelidade.gwResponseJson.pontos
    Else
      btnSaldo.Text = "Sem saldo"
    End If
  End Sub

  ''' <summary>
  ''' Validation runs before the confirmation, so the user is asked only about a valid group. Yes is
  ''' the default here, unlike the delete prompts. The limit is sent as raw text, which validation
  ''' has already turned into "0" if it was not numeric.
  ''' </summary>
  Sub GrupoPenduraGravar()
    Try
      If Not GrupoPenduraValidacao() Then Exit Sub
      If MessageBox.Show("Você confirmar a gravação deste grupo?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub
      cadastro.Cliente.PenduraGrupoGravar(txtCodigo.Text, txtGrupoPendura.Text, txtLimiteGrupoPendura.Text, CodigoOperadorLogado, NomeOperadorLogado).GetAwaiter.GetResult()
      NovoGrupoPendura()
      MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub

  ''' <summary>
  ''' Clears the group editors, reloads the group list and returns focus to the group name, ready
  ''' for the next entry.
  ''' </summary>
  Sub NovoGrupoPendura()
    Try
      txtGrupoPendura.Text = ""
      txtLimiteGrupoPendura.Text = ""
      CarregaGrupoPenduraListagem()
      txtGrupoPendura.Focus()
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub

  ''' <summary>
  ''' Clears the grid first, so a non-numeric or non-positive client code leaves it empty. The
  ''' nested checks keep CInt from seeing non-numeric text. BestFitColumns runs in both cases.
  ''' </summary>
  Sub CarregaGrupoPenduraListagem()
    Try
      grdControlGrupoPendura.DataSource = Nothing
      If IsNumeric(txtCodigo.Text) Then
        If CInt(txtCodigo.Text) > 0 Then
          grdControlGrupoPendura.DataSource = cadastro.Cliente.PenduraListagemGrupos(txtCodigo.Text).GetAwaiter.GetResult
        End If
      End If

      grdViewGrupoPendura.BestFitColumns()

    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub

  ''' <summary>
  ''' Exits silently when there is no row or no focused row. The group is identified by the text of
  ''' the row's pendura_grupo column. The form is disabled during the blocking call and re-enabled
  ''' in the catch as well, so a failure does not leave it locked.
  ''' </summary>
  Sub PenguraGrupoExcluir()
    Try
      If Not grdViewGrupoPendura.RowCount > 0 Then Exit Sub
      Dim row As DataRow = grdViewGrupoPendura.GetFocusedDataRow()
      If IsNothing(row) Then Exit Sub

      If MessageBox.Show("Você deseja realmente excluir este grupo: " & row.Item("pendura_grupo").ToString, "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
      Me.Enabled = False
      cadastro.Cliente.PenduraExcluirGrupoPenduraAsync(txtCodigo.Text, row.Item("pendura_grupo").ToString, CodigoOperadorLogado, NomeOperadorLogado).GetAwaiter.GetResult()
      Me.Enabled = True
      NovoGrupoPendura()
      MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

    Catch ex As Exception
      Me.Enabled = True
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub

  ''' <summary>
  ''' Loads the focused group into the editors for editing. The limit is parsed from the cell's text
  ''' with CDec, which follows the current culture, then shown with 2 decimals.
  ''' </summary>
  Sub PenduraCarregaDadosGrid()
    Try
      If Not grdViewGrupoPendura.RowCount > 0 Then Exit Sub
      Dim row As DataRow = grdViewGrupoPendura.GetFocusedDataRow()
      If IsNothing(row) Then Exit Sub

      txtGrupoPendura.Text = row.Item("pendura_grupo").ToString
      txtLimiteGrupoPendura.Text = utilitarios.FormataMoedaBrasil(CDec(row.Item("limite").ToString), True, 2)

    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub


  ''' <summary>
  ''' Clears the fields first, so a code of 0 or a failed lookup leaves the combo with only its
  ''' blank entry. The company is looked up through the separate cadastroPendura object, while its
  ''' groups are listed through cadastro.Cliente. Each row's pendura_grupo is added after the blank
  ''' item.
  ''' </summary>
  Public Sub PreencheDadosEmpresaGrupoPendura(codigoClientePesquisa As Long)
    Try
      Dim dtPendura As New DataTable

      LimpaCamposGrupoEmpresasLimite()

      If codigoClientePesquisa > 0L Then
        cadastroPendura.Cliente.CodigoCliente = codigoClientePesquisa
        If cadastroPendura.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then
          lblFantasiaEmpresa.Text = cadastroPendura.Cliente.Nome
          dtPendura = cadastro.Cliente.PenduraListagemAgrupadaGrupoPenduraAsync(cadastroPendura.Cliente.CodigoCliente).GetAwaiter.GetResult
          For intIndex As Integer = 0 To dtPendura.Rows.Count - 1
            cboGruposPenduras.Properties.Items.Add(dtPendura.Rows(intIndex).Item("pendura_grupo"))
          Next intIndex
        End If
      End If

    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub

  ''' <summary>
  ''' Sets the store id before opening the client search. The company code box is updated only when
  ''' the search leaves a positive code, so a cancelled search keeps the previous value.
  ''' </summary>
  Public Sub AbreTelaPesquisaClienteGrupoPendura()
    Try
      cadastroPendura.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
      cadastroPendura.Cliente.AbreFormularioProcuraCliente(False)
      If cadastroPendura.Cliente.CodigoCliente > 0 Then
        txtCodigoEmpresa.Text = cadastroPendura.Cliente.CodigoCliente
      End If
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
    End Try
  End Sub

  ''' <summary>
  ''' The blank first item lets the user select no group. The limit label is reset to zero in
  ''' Brazilian format.
  ''' </summary>
  Public Sub LimpaCamposGrupoEmpresasLimite()
    Try
      cboGruposPenduras.Properties.Items.Clear()
      cboGruposPenduras.Properties.Items.Add("")
      cboGruposPenduras.Text = ""
      lblFantasiaEmpresa.Text = ""
      lblLimitePendura.Text = "0,00"
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub

  ''' <summary>
  ''' Resets the label before the early exits, so a missing company or group shows "0,00" instead of
  ''' a stale limit.
  ''' </summary>
  Public Sub CarregaLimiteGrupoPenduraLimite()
    Try
      lblLimitePendura.Text = "0,00"
      If Not IsNumeric(txtCodigoEmpresa.Text) Then Exit Sub
      If cboGruposPenduras.Text = "" Then Exit Sub
      lblLimitePendura.Text = utilitarios.FormataMoedaBrasil(cadastroPendura.Cliente.PenduraLimitePeloGrupoAsync(txtCodigoEmpresa.Text, cboGruposPenduras.Text).GetAwaiter.GetResult, True, 2)
    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Sub

  ''' <summary>
  ''' Creates the NFC reader on first use and keeps it in nfc for later reads. A null or empty card
  ''' number leaves the field unchanged and editable. A card that is read is written to the field
  ''' and the field is locked.
  ''' </summary>
  Public Sub ObtemCartaoNFC()
    Try
      If IsNothing(nfc) Then nfc = New GwDllNFC.NFC
      Dim novoNfc As String = nfc.GetNumberCard()

      If Not String.IsNullOrEmpty(novoNfc) Then
        txtNumeroIdentificacao.Text = novoNfc
        txtNumeroIdentificacao.Enabled = False
      End If

    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PontoVenda, True)
    End Try
  End Sub

  ''' <summary>
  ''' Checks the client code, that the client exists, the group name and then the limit, stopping at
  ''' the first failure with a message. As a side effect it sets CodigoCliente and IdLoja on
  ''' cadastro.Cliente and loads that client. If an exception occurs, the function ends without a
  ''' Return and yields the Boolean default False, so the save is skipped.
  ''' </summary>
  Public Function GrupoPenduraValidacao() As Boolean
    Try
      ' Licence data is loaded when none is present, because Item(0) is read further down.
      If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
      If Not IsNumeric(txtCodigo.Text) Then
        MessageBox.Show("Necessário selecionar a empresa para gravação dos grupos de penduras!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
      End If

      If CInt(txtCodigo.Text) <= 0 Then
        MessageBox.Show("Necessário selecionar a empresa para gravação dos grupos de penduras!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
      End If

      cadastro.Cliente.CodigoCliente = txtCodigo.Text
      cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
      If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then
        MessageBox.Show("Este cliente não está cadastrado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
      End If

      If Trim(txtGrupoPendura.Text) = "" Then
        MessageBox.Show("Necessário informar o grupo de pendura!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        txtGrupoPendura.Focus()
        Return False
      End If

      ' A blank or non-numeric limit becomes 0. For example, "abc" becomes "0", which passes the
      ' negative check below, while "-5" is rejected.
      If Not IsNumeric(txtLimiteGrupoPendura.Text) Then txtLimiteGrupoPendura.Text = 0

      If CDec(txtLimiteGrupoPendura.Text) < 0 Then
        MessageBox.Show("Limite inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        txtLimiteGrupoPendura.Focus()
        Return False
      End If

      Return True

    Catch ex As Exception
      utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Nenhum, True)
    End Try
  End Function

End Class
