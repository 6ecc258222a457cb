' Handles events for the terminal printer configuration screen. Each sector (caixa, produção,
' contingência, cópia) has a communication combo, and its choice sets what the matching address
' combo offers: a typed IP/COM port or a listed printer for DLL mode, or a pick-only list of
' Windows printers. The test buttons check a sector's fields and then send a test page request
' through a new cls_configuracao. The terminal grid shades disabled rows, and clicking a row sets
' the sector combo. Errors are caught and logged through ErroGeral.GravaErro rather than shown.
Imports GwLicenca
Imports CytaRio

Imports GwEnum.GwEnum
Imports MireVel
Imports GwUtil
Imports DevExpress.XtraEditors.Controls


Partial Public Class frm_microterminais_impressao
  Inherits System.Windows.Forms.Form


#Region "Funções do Formulario"
  ''' <summary>
  ''' Valida qual setor está sendo selecionado para gravar as configurações
  ''' </summary>
  ''' <param name="setorImpressao">Recebe o setor de impressão selecionado que</param>
  Public Sub ValidaTipoComunicacao(setorImpressao As String)
    ' <summary>
    ' Função que valida a comunicação para preencher os campos.
    ' </summary>
    Try

      ' Sector names are compared as exact strings, as sent by the SelectedIndexChanged handlers
      ' below. Any other value falls through every branch and changes nothing.
      If setorImpressao = "CAIXA" Then

        ' The literal must match the combo item exactly, accent included. Any other text, empty
        ' included, takes the Windows printer branch.
        If cmbComunicacaoCaixa.Text = "DLL (PADRÃO)" Then

          ' Only the DLL branch sets Enabled. The Else branch leaves the combo's enabled state as
          ' earlier code set it.
          cmbIpCaixa.Enabled = True
          lblIpCaixa.Text = "Endereço IP / Porta COM"
          ' The list is cleared before it is refilled, so switching modes replaces the options
          ' instead of appending to them.
          cmbIpCaixa.Properties.Items.Clear()
          ObtemImpressorasPadrao(cmbIpCaixa)
          ' The text is blanked after filling so an address kept from the other mode is not left
          ' in the box. The user must choose or type again.
          cmbIpCaixa.Text = ""
          ' Standard style lets the user type a free IP address or COM port that is not in the
          ' list.
          cmbIpCaixa.Properties.TextEditStyle = TextEditStyles.Standard

        Else

          lblIpCaixa.Text = "Selecione a Impressora"
          cmbIpCaixa.Properties.Items.Clear()
          ObtemImpressorasWindows(cmbIpCaixa)
          cmbIpCaixa.Text = ""
          ' DisableTextEditor limits the choice to the installed Windows printers that were just
          ' loaded.
          cmbIpCaixa.Properties.TextEditStyle = TextEditStyles.DisableTextEditor

        End If


        Exit Sub
      End If


      ' Same pattern as the caixa branch, applied to the production controls.
      If setorImpressao = "PRODUCAO" Then

        If cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then

          cmbIpProducao.Enabled = True
          lblIpProducao.Text = "Endereço IP / Porta COM"
          cmbIpProducao.Properties.Items.Clear()
          ObtemImpressorasPadrao(cmbIpProducao)
          cmbIpProducao.Text = ""
          cmbIpProducao.Properties.TextEditStyle = TextEditStyles.Standard

        Else

          lblIpProducao.Text = "Selecione a Impressora"
          cmbIpProducao.Properties.Items.Clear()
          ObtemImpressorasWindows(cmbIpProducao)
          cmbIpProducao.Text = ""
          cmbIpProducao.Properties.TextEditStyle = TextEditStyles.DisableTextEditor

        End If

        Exit Sub
      End If



      ' Same pattern for the contingency controls.
      If setorImpressao = "CONTINGENCIA" Then

        If cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then

          cmbIpContingencia.Enabled = True
          lblIpContingencia.Text = "Endereço IP / Porta COM"
          cmbIpContingencia.Properties.Items.Clear()
          ObtemImpressorasPadrao(cmbIpContingencia)
          cmbIpContingencia.Text = ""
          cmbIpContingencia.Properties.TextEditStyle = TextEditStyles.Standard

        Else

          lblIpContingencia.Text = "Selecione a Impressora"
          cmbIpContingencia.Properties.Items.Clear()
          ObtemImpressorasWindows(cmbIpContingencia)
          cmbIpContingencia.Text = ""
          cmbIpContingencia.Properties.TextEditStyle = TextEditStyles.DisableTextEditor

        End If

        Exit Sub
      End If

      ' Same pattern for the copy controls.
      If setorImpressao = "COPIA" Then

        If cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then

          cmbIpCopia.Enabled = True
          lblIpCopia.Text = "Endereço IP / Porta COM"
          cmbIpCopia.Properties.Items.Clear()
          ObtemImpressorasPadrao(cmbIpCopia)
          cmbIpCopia.Text = ""
          cmbIpCopia.Properties.TextEditStyle = TextEditStyles.Standard

        Else

          lblIpCopia.Text = "Selecione a Impressora"
          cmbIpCopia.Properties.Items.Clear()
          ObtemImpressorasWindows(cmbIpCopia)
          cmbIpCopia.Text = ""
          cmbIpCopia.Properties.TextEditStyle = TextEditStyles.DisableTextEditor

        End If

        Exit Sub
      End If

    Catch ex As Exception
      ' If a helper throws, the error is only logged, so the combo can stay cleared with no items
      ' loaded.
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

  ''' <summary>
  ''' In DLL mode the model is checked first and then the address, and focus moves to the first
  ''' empty field. With SPOOL only a selected printer is required. Any other communication text does
  ''' nothing.
  ''' </summary>
  Public Sub ValidaTesteProducao()

    Try

      If cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then

        If cmbModeloProducao.Text = "" Then

          MsgBox("Informe o Modelo da Impressora!", vbInformation, "Cydarel")
          cmbModeloProducao.Focus()

          Exit Sub
        End If

        If cmbIpProducao.Text = "" Then

          MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbInformation + vbOKOnly, "Cydarel")
          cmbIpProducao.Focus()

          Exit Sub
        End If

        ' A new instance replaces the form's configuracao field on every test, so no earlier
        ' instance is reused.
        configuracao = New cls_configuracao

        ' The sector comes from cmbSetorImpressao's text. The fixed "-1" and "MODELO" arguments
        ' select the production variant of the test.
        configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao("PAGINA TESTE", cmbSetorImpressao.Text, "-1", "MODELO")

        ' Shown once the call returns without throwing, so it confirms the request was sent, not
        ' that a page was printed.
        MsgBox("Solicitação enviada com sucesso!", vbInformation, "Cydarel")

        Exit Sub
      End If

      ' Compared as an exact string, like the DLL literal above.
      If cmbComunicacaoProducao.Text = "SPOOL (WINDOWS)" Then

        If cmbIpProducao.Text = "" Then

          MsgBox("Selecione a Impressora!", vbInformation, "Cydarel")
          cmbIpProducao.Focus()

          Exit Sub
        End If

        Exit Sub
      End If


    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Mirrors the production test, calls the same ImpressoraProducao method, and passes
  ''' "CONTINGENCIA" as the last argument.
  ''' </summary>
  Public Sub ValidaTesteContingencia()

    Try

      If cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then

        If cmbModeloContingencia.Text = "" Then

          MsgBox("Informe o Modelo da Impressora!", vbInformation, "Cydarel")
          cmbModeloContingencia.Focus()

          Exit Sub
        End If

        If cmbIpContingencia.Text = "" Then

          MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbInformation + vbOKOnly, "Cydarel")
          cmbIpContingencia.Focus()

          Exit Sub
        End If

        ' A fresh cls_configuracao replaces the field, as in the production test.
        configuracao = New cls_configuracao

        configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao("PAGINA TESTE", cmbSetorImpressao.Text, "-1", "CONTINGENCIA")

        MsgBox("Solicitação enviada com sucesso!", vbInformation, "Cydarel")

        Exit Sub
      End If

      If cmbComunicacaoContingencia.Text = "SPOOL (WINDOWS)" Then

        If cmbIpContingencia.Text = "" Then

          MsgBox("Selecione a Impressora!", vbInformation, "Cydarel")
          cmbIpContingencia.Focus()

          Exit Sub
        End If

        Exit Sub
      End If


    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Mirrors the production test with the copy controls, passing "MODELO COPIA" as the last
  ''' argument.
  ''' </summary>
  Public Sub ValidaTesteCopia()

    Try

      If cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then

        If cmbModeloCopia.Text = "" Then

          MsgBox("Informe o Modelo da Impressora!", vbInformation, "Cydarel")
          cmbModeloCopia.Focus()

          Exit Sub
        End If

        If cmbIpCopia.Text = "" Then

          MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbInformation + vbOKOnly, "Cydarel")
          cmbIpCopia.Focus()

          Exit Sub
        End If

        ' A fresh cls_configuracao replaces the field, as in the other tests.
        configuracao = New cls_configuracao

        configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao("PAGINA TESTE", cmbSetorImpressao.Text, "-1", "MODELO COPIA")

        MsgBox("Solicitação enviada com sucesso!", vbInformation, "Cydarel")

        Exit Sub
      End If

      If cmbComunicacaoCopia.Text = "SPOOL (WINDOWS)" Then

        If cmbIpCopia.Text = "" Then

          MsgBox("Selecione a Impressora!", vbInformation, "Cydarel")
          cmbIpCopia.Focus()

          Exit Sub
        End If

        Exit Sub
      End If


    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

#End Region


#Region "Eventos do Grid"
  ''' <summary>
  ''' Função criada com intenção de pintar as linhas desativadas em vermelho
  ''' </summary>
  ''' <param name="e">Passagem de parametro para localizar a linha no grid</param>
  Public Sub PintaGridDesativado(e As Object)


    Try

      ' The grid raises this style event for rows it draws. An empty grid or a negative row
      ' handle, used by DevExpress for group and special rows, is skipped so no cell value lookup
      ' is made for it.
      If grdViewTerminal.RowCount <= 0 Then Exit Sub

      ' Because e is declared as Object, RowHandle and Appearance are resolved by late binding at
      ' run time. This works for the RowCellStyleEventArgs the handler passes in.
      If e.RowHandle < 0 Then Exit Sub

      'busca o valor da coluna desativado da linha
      Dim valor As String = grdViewTerminal.GetRowCellValue(e.RowHandle, "desativado").ToString

      ' Only the exact text "SIM" marks a row as disabled. The Else branch sets white/black
      ' explicitly so other rows always get the normal colours.
      If valor = "SIM" Then 'define a linha desativada em vermelho.

        e.Appearance.BackColor = Color.Crimson
        e.Appearance.ForeColor = Color.White

      Else

        e.Appearance.BackColor = Color.White
        e.Appearance.ForeColor = Color.Black

      End If

    Catch ex As Exception
      ' An exception, for example a missing "desativado" column, is logged and the cell keeps its
      ' default style.
      ErroGeral.GravaErro(ex)
    End Try


  End Sub

  ''' <summary>
  ''' Função para pegar os valores do grid e trazer para tela quando clicado
  ''' </summary>
  Public Sub GridViewSelecionadoPreencheForm()

    Try

      If grdViewTerminal.RowCount <= 0 Then Exit Sub

      'Pegar o valor da linha focada
      Dim row As DataRow

      ' GetFocusedDataRow returns Nothing when the focused row is not backed by a DataRow, which
      ' the next guard handles.
      row = grdViewTerminal.GetFocusedDataRow

      If IsNothing(row) Then Exit Sub

      ' When this text matches a combo item, the combo's SelectedIndexChanged handler runs
      ' CarregaConfiguracoes, so a row click loads that sector's settings.
      cmbSetorImpressao.Text = row("setor").ToString

    Catch ex As Exception
      ErroGeral.GravaErro(ex)
    End Try

  End Sub

#End Region


#Region "Eventos do Formulario"

  Private Sub frm_microterminais_impressao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
    ' NovoForm runs each time the form becomes visible, so reopening it resets the screen instead
    ' of keeping the previous state.
    If Me.Visible Then NovoForm()
  End Sub

  Private Sub frm_microterminais_impressao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    ' F5 is a save shortcut equal to btnSalvar. A form-level KeyDown only receives keys pressed in
    ' child controls when the form's KeyPreview is on.
    If e.KeyCode = Keys.F5 Then ValidaCamposGravacao()
  End Sub

  Private Sub btnTestProducao_Click(sender As Object, e As EventArgs) Handles btnTestProducao.Click
    ValidaTesteProducao()
  End Sub

  Private Sub btnTestContingencia_Click(sender As Object, e As EventArgs) Handles btnTestContingencia.Click
    ValidaTesteContingencia()
  End Sub

  Private Sub btnTestCopia_Click(sender As Object, e As EventArgs) Handles btnTestCopia.Click
    ValidaTesteCopia()
  End Sub

  Private Sub cmbComunicacaoProducao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoProducao.SelectedIndexChanged
    ValidaTipoComunicacao("PRODUCAO")
  End Sub

  Private Sub cmbComunicacaoContingencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoContingencia.SelectedIndexChanged
    ValidaTipoComunicacao("CONTINGENCIA")
  End Sub

  Private Sub cmbComunicacaoCopia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoCopia.SelectedIndexChanged
    ValidaTipoComunicacao("COPIA")
  End Sub

  Private Sub chkAtivaContingencia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivaContingencia.CheckedChanged
    StatusContingencia()
  End Sub

  Private Sub chkAtivaCopia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivaCopia.CheckedChanged
    StatusCopia()
  End Sub

  ''' <summary>
  ''' Changing either the sector or the terminal number reloads the configuration through the same
  ''' method.
  ''' </summary>
  Private Sub cmbSetorImpressao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSetorImpressao.SelectedIndexChanged
    CarregaConfiguracoes()
  End Sub

  Private Sub cmbNumeroTerminal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNumeroTerminal.SelectedIndexChanged
    CarregaConfiguracoes()
  End Sub

  Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
    ValidaCamposGravacao()
  End Sub

  Private Sub cmbComunicacaoCaixa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoCaixa.SelectedIndexChanged
    ValidaTipoComunicacao("CAIXA")
  End Sub

  ''' <summary>
  ''' The master printer checkbox drives the production section's state through StatusProducao.
  ''' </summary>
  Private Sub chkDesativarImpressoraMaster_CheckedChanged(sender As Object, e As EventArgs) Handles chkDesativarImpressoraMaster.CheckedChanged
    StatusProducao()
  End Sub

  Private Sub grdControlTerminal_Click(sender As Object, e As EventArgs) Handles grdControlTerminal.Click
    GridViewSelecionadoPreencheForm()
  End Sub

  Private Sub grdViewTerminal_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewTerminal.RowCellStyle
    PintaGridDesativado(e)
  End Sub

  Private Sub grdControlTerminal_DoubleClick(sender As Object, e As EventArgs) Handles grdControlTerminal.DoubleClick
    ' In WinForms, Click fires before DoubleClick, so the sector has already been filled from the
    ' row when the production tab opens.
    abaPrincipal.SelectedTabPage = abaImpressoraProducao
  End Sub

  Private Sub cboColunasProducao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunasProducao.KeyPress
    ' SomenteNumeros returns the character to keep, which restricts this column combo to numbers.
    ' Only the production and caixa column combos are filtered this way.
    e.KeyChar = UtilitariosDll.SomenteNumeros(e)
  End Sub

  Private Sub cboColunasCaixa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunasCaixa.KeyPress
    e.KeyChar = UtilitariosDll.SomenteNumeros(e)
  End Sub

#End Region

End Class
