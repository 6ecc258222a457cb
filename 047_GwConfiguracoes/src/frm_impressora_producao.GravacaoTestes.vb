' Saves and tests the production printer settings of a printing sector, and keeps the form's tabs
' and fields consistent with the chosen options. Each printer role (production, backup
' "contingência" and copy) has its own controls for communication mode, model, copies, address,
' beep and spacing, and the methods for each role mirror one another. The event handlers at the
' end route checkbox, combo, grid and button events into the procedures above. The shared
' configuracao field is created fresh for each save or test, while the separate configuracaoDll
' object supplies model lookups and stores the order print layout. Choosing a sector in its combo
' calls CarregaConfiguracoes, and the sector grid writes the focused row's sector back into that
' combo.
Imports DevExpress.XtraGrid.Views.Base
Imports MireVel
Imports GwEnum.Enuns

Partial Public Class frm_impressora_producao
    Inherits System.Windows.Forms.Form

#Region "Procedimentos Privados"

    '*********************************************************************************
    '* procedimento: GravaConfiguracao
    '* data        : 30/06/2020
    '* objetivo    : Realiza a gravação na tabelas impressora de produção
    '*********************************************************************************
    Public Sub GravaConfiguracao()

        ' Reads every field of the three printer roles into a new cls_configuracao, writes them
        ' under the current configuration id, then saves the order layout through configuracaoDll
        ' and refreshes the grid. Any exception is logged by ErroGeral.GravaErro, and everything
        ' after the failing line is skipped, including the success message. One example is CInt
        ' failing on a blank or non-numeric copies, attempts or spacing box.
        Try

            ' A new object is made for every save, so values left over from an earlier save or
            ' test are not reused. It is released again once the printer record has been written.
            configuracao = New cls_configuracao

            configuracao.ImpressoraProducao.TentativasImpressao = CInt(cmbTentativasImpressao.Text)
            configuracao.ImpressoraProducao.SetorImpressao = cmbSetorImpressao.Text
            ' The column width must be numeric and greater than 30. For example, "abc" and "30"
            ' are rejected and focus returns to the box, while "31" passes. The IsNumeric check
            ' runs first so that the CInt below cannot throw on text. Leaving here happens before
            ' anything is written.
            If Not IsNumeric(cboColunas.Text) Then 'Valida o tamanho das colunas
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboColunas.Focus()
                Exit Sub
            End If
            If CInt(cboColunas.Text) <= 30 Then 'Valida o tamanho das colunas
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboColunas.Focus()
                Exit Sub
            End If

            configuracao.ImpressoraProducao.Colunas = CInt(cboColunas.Text)
            configuracao.ImpressoraProducao.SetorDesativado = chkDesativarImpressoraMaster.Checked
            configuracao.ImpressoraProducao.ComunicacaoProducao = cmbComunicacaoProducao.Text

            ' An empty model combo is stored as -1. Otherwise the displayed model name is looked
            ' up through configuracaoDll.ObterNomeModeloImpressora and passed through CInt, so the
            ' stored value is whatever number that lookup returns for the name.
            If cmbModeloProducao.Text <> "" Then
                configuracao.ImpressoraProducao.ModeloProducao = CInt(configuracaoDll.ObterNomeModeloImpressora(False, ModeloImpressoraProducaoEnum.Montadora, cmbModeloProducao.Text))
            Else
                configuracao.ImpressoraProducao.ModeloProducao = -1
            End If

            configuracao.ImpressoraProducao.ViasProducao = CInt(cmbViasProducao.Text)
            configuracao.ImpressoraProducao.IpProducao = cmbIpProducao.Text
            configuracao.ImpressoraProducao.BipProducao = cmbBipProducao.Text
            configuracao.ImpressoraProducao.EspacamentoProducao = CInt(cmbEspacamentoProducao.Text)
            configuracao.ImpressoraProducao.SetorEstoque = cmbSetorEstoque.Text
            configuracao.ImpressoraProducao.AtivarContingencia = chkAtivaContingencia.Checked
            configuracao.ImpressoraProducao.ComunicacaoContingencia = cmbComunicacaoContingencia.Text

            ' The backup model follows the same rule as production: a blank combo gives -1, and
            ' any other text is looked up and converted.
            If cmbModeloContingencia.Text <> "" Then
                configuracao.ImpressoraProducao.ModeloContingencia = CInt(configuracaoDll.ObterNomeModeloImpressora(False, ModeloImpressoraProducaoEnum.Montadora, cmbModeloContingencia.Text))
            Else
                configuracao.ImpressoraProducao.ModeloContingencia = -1
            End If

            configuracao.ImpressoraProducao.ViasContingencia = CInt(cmbViasContingencia.Text)
            configuracao.ImpressoraProducao.IpContingencia = cmbIpContingencia.Text
            configuracao.ImpressoraProducao.BipContingencia = cmbBipContingencia.Text
            configuracao.ImpressoraProducao.EspacamentoContingencia = CInt(cmbEspacamentoContingencia.Text)
            configuracao.ImpressoraProducao.AtivarCopia = chkAtivaCopia.Checked
            configuracao.ImpressoraProducao.ComunicacaoCopia = cmbComunicacaoCopia.Text

            ' The copy model follows the same rule: a blank combo gives -1, and any other text is
            ' looked up and converted.
            If cmbModeloCopia.Text <> "" Then
                configuracao.ImpressoraProducao.ModeloCopia = CInt(configuracaoDll.ObterNomeModeloImpressora(False, ModeloImpressoraProducaoEnum.Montadora, cmbModeloCopia.Text))
            Else
                configuracao.ImpressoraProducao.ModeloCopia = -1
            End If

            configuracao.ImpressoraProducao.ViasCopia = CInt(cmbViasCopia.Text)
            configuracao.ImpressoraProducao.IpCopia = cmbIpCopia.Text
            configuracao.ImpressoraProducao.BipCopia = cmbBipCopia.Text
            configuracao.ImpressoraProducao.EspacamentoCopia = CInt(cmbEspacamentoCopia.Text)
            ' ObtemIdConfiguracao has to run before the write, because GravaImpressorasProducao is
            ' passed configuracao.IdConfiguracao as its argument.
            configuracao.ObtemIdConfiguracao()
            configuracao.ImpressoraProducao.GravaImpressorasProducao(configuracao.IdConfiguracao)
            configuracao = Nothing

            ' Maps the layout combo text to the order print layout, from LAYOUT1 (LayoutPadrao)
            ' through LAYOUT4 (LayoutAlternativoComUnidade). Any other text, including empty,
            ' leaves the current value in configuracaoDll.Geral untouched, and that untouched
            ' value is still saved below.
            Select Case cboLayoutImpressao.Text
                Case "LAYOUT1"
                    configuracaoDll.Geral.LayoutImpressaoPedido = ModeloImpressaoPedido.LayoutPadrao
                Case "LAYOUT2"
                    configuracaoDll.Geral.LayoutImpressaoPedido = ModeloImpressaoPedido.LayoutAlternativoSimples
                Case "LAYOUT3"
                    configuracaoDll.Geral.LayoutImpressaoPedido = ModeloImpressaoPedido.LayoutComUnidade
                Case "LAYOUT4"
                    configuracaoDll.Geral.LayoutImpressaoPedido = ModeloImpressaoPedido.LayoutAlternativoComUnidade
            End Select
            configuracaoDll.Geral.ObservacaoSeparada = chkObsSepada.Checked
            ' The layout and the separate-notes flag are saved through configuracaoDll,
            ' independently of the printer record written above.
            configuracaoDll.GravaLayoutImpressaoPedido()

            ' Reloads the sector grid so that the row just saved shows its new values before the
            ' success message appears.
            CarregaGridListagem()
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            cmbSetorImpressao.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub


    '*********************************************************************************
    '* procedimento: StatusProducao
    '* data        : 30/06/2020
    '* objetivo    : Controla os campos de produção quando marcado ou não desativar setor
    '*********************************************************************************
    Public Sub StatusProducao()

        Try

            ' Disabling the sector turns off all three tabs and both option checkboxes. Clearing
            ' it re-enables the production tab, while the backup and copy tabs follow their
            ' checkboxes. Their own handlers run only when those boxes change.
            If chkDesativarImpressoraMaster.Checked Then
                abaProducao.Enabled = False
                abaContingencia.Enabled = False
                abaCopia.Enabled = False
                chkAtivaContingencia.Enabled = False
                chkAtivaCopia.Enabled = False
            Else
                abaProducao.Enabled = True
                abaContingencia.Enabled = chkAtivaContingencia.Checked
                abaCopia.Enabled = chkAtivaCopia.Checked
                chkAtivaContingencia.Enabled = True
                chkAtivaCopia.Enabled = True
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: StatusContingencia
    '* data        : 30/06/2020
    '* objetivo    : Controla os campos de Contingência quando marcado ou não desativar setor
    '*********************************************************************************
    Public Sub StatusContingencia()

        Try

            ' The backup tab follows its checkbox while the sector is not disabled.
            If chkAtivaContingencia.Checked = True AndAlso Not chkDesativarImpressoraMaster.Checked Then
                abaContingencia.Enabled = True
            Else
                abaContingencia.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: StatusCopia
    '* data        : 30/06/2020
    '* objetivo    : Controla os campos de Cópia quando marcado ou não desativar setor
    '*********************************************************************************
    Public Sub StatusCopia()

        Try

            ' The copy tab is enabled only when its own box is checked and the master disable box
            ' is clear. This keeps the same rule that StatusProducao applies when the master box
            ' changes.
            If chkAtivaCopia.Checked = True AndAlso Not chkDesativarImpressoraMaster.Checked Then
                abaCopia.Enabled = True
            Else
                abaCopia.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: ValidaTipoComunicacao
    '* data        : 30/06/2020
    '* objetivo    : Realiza as validações dos tipos de comunicação
    '*********************************************************************************
    Public Sub ValidaTipoComunicacao(expedicaoOuCopia As String)

        ' expedicaoOuCopia selects the role: "PRODUCAO", "CONTINGENCIA" or "COPIA". Any other text
        ' changes nothing. For each role the address combo is rebuilt from scratch. In "DLL
        ' (PADRÃO)" mode it lists the ObtemImpressorasPadrao entries and accepts typed text, so an
        ' IP address or COM port can be entered by hand. In any other mode it lists Windows
        ' printers and disables typing, so only a listed printer can be chosen.
        Try

            If expedicaoOuCopia = "PRODUCAO" Then

                If cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then
                    cmbIpProducao.Enabled = True
                    lblIpProducao.Text = "Endereço IP / Porta COM"
                    cmbIpProducao.Properties.Items.Clear()
                    ObtemImpressorasPadrao(cmbIpProducao)
                    ' Clearing the text after refilling keeps an address chosen under the previous
                    ' mode from being saved under the new one.
                    cmbIpProducao.Text = ""
                    cmbIpProducao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Else
                    lblIpProducao.Text = "Selecione a Impressora"
                    cmbIpProducao.Properties.Items.Clear()
                    ObtemImpressorasWindows(cmbIpProducao)
                    cmbIpProducao.Text = ""
                    cmbIpProducao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                End If

            ElseIf expedicaoOuCopia = "CONTINGENCIA" Then

                If cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                    cmbIpContingencia.Enabled = True
                    lblIpContingencia.Text = "Endereço IP / Porta COM"
                    cmbIpContingencia.Properties.Items.Clear()
                    ObtemImpressorasPadrao(cmbIpContingencia)
                    cmbIpContingencia.Text = ""
                    cmbIpContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Else
                    lblIpContingencia.Text = "Selecione a Impressora"
                    cmbIpContingencia.Properties.Items.Clear()
                    ObtemImpressorasWindows(cmbIpContingencia)
                    cmbIpContingencia.Text = ""
                    cmbIpContingencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                End If

            ElseIf expedicaoOuCopia = "COPIA" Then

                If cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then
                    cmbIpCopia.Enabled = True
                    lblIpCopia.Text = "Endereço IP / Porta COM"
                    cmbIpCopia.Properties.Items.Clear()
                    ObtemImpressorasPadrao(cmbIpCopia)
                    cmbIpCopia.Text = ""
                    cmbIpCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Else
                    lblIpCopia.Text = "Selecione a Impressora"
                    cmbIpCopia.Properties.Items.Clear()
                    ObtemImpressorasWindows(cmbIpCopia)
                    cmbIpCopia.Text = ""
                    cmbIpCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                End If

            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: ValidaTesteProducao
    '* data        : 30/06/2020
    '* objetivo    : Realiza as validações iniciais para realizar o teste
    '*********************************************************************************
    Public Sub ValidaTesteProducao()

        ' Only the "DLL (PADRÃO)" and "SPOOL (WINDOWS)" modes are handled; any other communication
        ' text sends no test and shows no message. DLL mode needs both a model and an address,
        ' while spool mode needs only the selected printer. The first empty field stops the test
        ' and receives focus.
        Try

            If cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then

                If cmbModeloProducao.Text = "" Then
                    MsgBox("Informe o Modelo da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbModeloProducao.Focus()
                    Exit Sub
                End If

                If cmbIpProducao.Text = "" Then
                    MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbIpProducao.Focus()
                    Exit Sub
                End If

                configuracao = New cls_configuracao
                ' The request names the production role, the configuration screen as its origin
                ' and the printer test operation, for the sector currently shown in the combo.
                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(SetorOperacaoImpressaoEnum.Producao, SetorSolicitacaoImpressaoEnum.Configuracao, OperacaoSolicitadaImpressaoEnum.TesteImpressora, cmbSetorImpressao.Text)
                MsgBox("Solicitação enviada com sucesso!", MsgBoxStyle.Information, "Cydarel")

            ElseIf cmbComunicacaoProducao.Text = "SPOOL (WINDOWS)" Then

                If cmbIpProducao.Text = "" Then
                    MsgBox("Selecione a Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbIpProducao.Focus()
                    Exit Sub
                End If

                configuracao = New cls_configuracao
                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(SetorOperacaoImpressaoEnum.Producao, SetorSolicitacaoImpressaoEnum.Configuracao, OperacaoSolicitadaImpressaoEnum.TesteImpressora, cmbSetorImpressao.Text)
                MsgBox("Solicitação enviada com sucesso!", MsgBoxStyle.Information, "Cydarel")

            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: ValidaTesteContingencia
    '* data        : 30/06/2020
    '* objetivo    : Realiza as validações iniciais para realizar o teste
    '*********************************************************************************
    Public Sub ValidaTesteContingencia()

        ' Runs the same checks as ValidaTesteProducao, but reads the backup controls. In DLL mode
        ' the request is tagged with the Contingencia role.
        Try

            If cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then

                If cmbModeloContingencia.Text = "" Then
                    MsgBox("Informe o Modelo da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbModeloContingencia.Focus()
                    Exit Sub
                End If

                If cmbIpContingencia.Text = "" Then
                    MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbIpContingencia.Focus()
                    Exit Sub
                End If

                configuracao = New cls_configuracao
                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(SetorOperacaoImpressaoEnum.Contingencia, SetorSolicitacaoImpressaoEnum.Configuracao, OperacaoSolicitadaImpressaoEnum.TesteImpressora, cmbSetorImpressao.Text)
                MsgBox("Solicitação enviada com sucesso!", MsgBoxStyle.Information, "Cydarel")

            ElseIf cmbComunicacaoContingencia.Text = "SPOOL (WINDOWS)" Then

                If cmbIpContingencia.Text = "" Then
                    MsgBox("Selecione a Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbIpContingencia.Focus()
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: ValidaTesteCopia
    '* data        : 30/06/2020
    '* objetivo    : Realiza as validações iniciais para realizar o teste
    '*********************************************************************************
    Public Sub ValidaTesteCopia()

        ' Runs the same checks as ValidaTesteProducao, but reads the copy controls. In DLL mode
        ' the request is tagged with the Copia role.
        Try

            If cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then

                If cmbModeloCopia.Text = "" Then
                    MsgBox("Informe o Modelo da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbModeloCopia.Focus()
                    Exit Sub
                End If

                If cmbIpCopia.Text = "" Then
                    MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbIpCopia.Focus()
                    Exit Sub
                End If

                configuracao = New cls_configuracao
                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(SetorOperacaoImpressaoEnum.Copia, SetorSolicitacaoImpressaoEnum.Configuracao, OperacaoSolicitadaImpressaoEnum.TesteImpressora, cmbSetorImpressao.Text)
                MsgBox("Solicitação enviada com sucesso!", MsgBoxStyle.Information, "Cydarel")

            ElseIf cmbComunicacaoCopia.Text = "SPOOL (WINDOWS)" Then

                If cmbIpCopia.Text = "" Then
                    MsgBox("Selecione a Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbIpCopia.Focus()
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: GridViewSelecionadoPreencheForm
    '* data        : 30/06/2020
    '* objetivo    : Realiza a leitura e carrega os registros no formulário quando selecionado
    '*********************************************************************************
    Public Sub GridViewSelecionadoPreencheForm()

        Try

            ' Ends quietly when the grid is empty, or when GetFocusedDataRow returns Nothing
            ' because the focused row is not a data row.
            If grdView.RowCount <= 0 Then Exit Sub

            Dim dataRow As DataRow
            dataRow = grdView.GetFocusedDataRow()

            If IsNothing(dataRow) = True Then Exit Sub

            ' Only the sector is copied back to the form. If this changes the combo's selected
            ' item, its SelectedIndexChanged handler calls CarregaConfiguracoes, which is how
            ' picking a row loads that sector's settings.
            cmbSetorImpressao.Text = dataRow.Item("setor").ToString

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    '*********************************************************************************
    '* procedimento: PintaGridDesativado
    '* data        : 30/06/2020
    '* objetivo    : Realiza a pintura do registro com desativado = SIM
    '*********************************************************************************
    Public Sub PintaGridDesativado(e As System.Object)

        ' e is typed Object and read late-bound, so at run time it must expose RowHandle and
        ' Appearance, as DevExpress row-style event arguments do. Negative handles, which
        ' DevExpress uses for rows that are not data rows, are left unpainted.
        Try

            If grdView.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub

            Dim desativo As String = grdView.GetRowCellValue(e.RowHandle, "desativado").ToString

            ' Only rows whose desativado column reads exactly "SIM" are shown white on crimson.
            ' Every other value, including empty, is set explicitly to black on white.
            If desativo = "SIM" Then
                e.Appearance.BackColor = Color.Crimson
                e.Appearance.ForeColor = Color.White
            Else
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Black
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

#End Region

#Region "Eventos dos Formulários"

    ''' <summary>
    ''' Runs NovoForm each time the form becomes visible; hiding the form does nothing.
    ''' </summary>
    Private Sub frm_impressora_producao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then NovoForm()
    End Sub

    ''' <summary>
    ''' The backup and copy checkboxes each toggle only their own tab. The master disable box is
    ''' handled separately by StatusProducao.
    ''' </summary>
    Private Sub chkAtivaContingencia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivaContingencia.CheckedChanged
        StatusContingencia()
    End Sub

    Private Sub chkAtivaCopia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivaCopia.CheckedChanged
        StatusCopia()
    End Sub

    Private Sub btnTestContingencia_Click(sender As Object, e As EventArgs) Handles btnTestContingencia.Click
        ValidaTesteContingencia()
    End Sub

    Private Sub btnTestCopia_Click(sender As Object, e As EventArgs) Handles btnTestCopia.Click
        ValidaTesteCopia()
    End Sub


    Private Sub cmbComunicacaoProducao_SelectedIndexChanged(sender As Object, e As EventArgs)
        ValidaTipoComunicacao("PRODUCAO")
    End Sub

    ''' <summary>
    ''' Switching the backup communication mode rebuilds its address list and clears the address
    ''' typed so far.
    ''' </summary>
    Private Sub cmbComunicacaoContingencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoContingencia.SelectedIndexChanged
        ValidaTipoComunicacao("CONTINGENCIA")
    End Sub

    Private Sub cmbComunicacaoCopia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoCopia.SelectedIndexChanged
        ValidaTipoComunicacao("COPIA")
    End Sub

    ''' <summary>
    ''' Changing the sector reloads that sector's settings through CarregaConfiguracoes.
    ''' </summary>
    Private Sub cmbSetorImpressao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSetorImpressao.SelectedIndexChanged
        CarregaConfiguracoes()
    End Sub

    Private Sub chkDesativarImpressoraMaster_CheckedChanged(sender As Object, e As EventArgs) Handles chkDesativarImpressoraMaster.CheckedChanged
        StatusProducao()
    End Sub

    ''' <summary>
    ''' The Save button runs ValidaCamposGravacao.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        ValidaCamposGravacao()
    End Sub


    ''' <summary>
    ''' This is the handler wired by Handles to the production communication combo. It rebuilds that
    ''' role's address field just as the other two roles do.
    ''' </summary>
    Private Sub cmbComunicacaoProducao_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cmbComunicacaoProducao.SelectedIndexChanged
        ValidaTipoComunicacao("PRODUCAO")
    End Sub

    ''' <summary>
    ''' Click, KeyDown and KeyUp all copy the focused row's sector into the form, so both mouse and
    ''' keyboard selection reach it. A single key press runs the copy twice.
    ''' </summary>
    Private Sub grdControl_Click(sender As Object, e As EventArgs) Handles grdControl.Click
        GridViewSelecionadoPreencheForm()
    End Sub

    Private Sub grdControl_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControl.KeyDown
        GridViewSelecionadoPreencheForm()
    End Sub

    Private Sub grdControl_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControl.KeyUp
        GridViewSelecionadoPreencheForm()
    End Sub

    ''' <summary>
    ''' Sends a production printer test after ValidaTesteProducao's field checks pass.
    ''' </summary>
    Private Sub btnTestProducao_Click(sender As Object, e As EventArgs) Handles btnTestProducao.Click
        ValidaTesteProducao()
    End Sub

#End Region

End Class
