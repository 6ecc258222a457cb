' Edits the virtual manager settings: an on/off switch, a set of option check boxes and a grid of
' contact phones. The constructor builds the grid columns once, and each time the form becomes
' visible it refreshes the enabled state, rebuilds the check list and reloads the stored settings.
' Saving copies every check box and the three text fields into a new cls_configuracao, stores the
' typed phone when one was entered, then stores the settings under the configuration id and
' reloads the form. Deleting a phone and sending a test SMS both act on the focused grid row.
' Errors are caught in each method and passed to ErroGeral.GravaErro instead of being thrown to
' the caller.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports MireVel

Public Class frm_gerente_virtual

    ''' <summary>
    ''' Working object recreated by Gravar, CarregaConfiguracao and ExcluirTelefone for each
    ''' operation, and set to Nothing after a successful save, load or delete or after an exception.
    ''' </summary>
    Private configuracao As cls_configuracao
    ''' <summary>
    ''' Ten of the fourteen option check boxes; chkAgrupamento, chkGerenciarDesagrupamento,
    ''' chkGerenciarFinalizaDelivery and chkGerenciarExpedicao are not in it, so select-all, the
    ''' all-checked test, the at-least-one rule and the reset on disable ignore those four.
    ''' </summary>
    Private _listaChecks As New List(Of CheckEdit)

#Region "Metodos"
    ''' <summary>
    ''' Only the grid layout is built here; data is loaded later by NovoFormLoad whenever the form
    ''' becomes visible.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CriaGrid()

    End Sub

    ''' <summary>
    ''' The field names given here ("nome", "ddd", "telefone") are the same keys read from the
    ''' focused DataRow by ObterDadosDaGrid, ExcluirTelefone and EnvioSmsTeste, so renaming a column
    ''' means changing those reads too.
    ''' </summary>
    Sub CriaGrid()

        Try
            UtilitariosDll.CriaColunaGridGeral(grdViewTelefones, grdControlTelefones, True, "id", "ID", FormatType.Numeric, False, False, "", False, False, True, False, "", False, Nothing, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewTelefones, grdControlTelefones, False, "fantasia", "Fantasia", FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewTelefones, grdControlTelefones, False, "razao", "Razão", FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewTelefones, grdControlTelefones, False, "nome", "Nome", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewTelefones, grdControlTelefones, False, "ddd", "DDD", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewTelefones, grdControlTelefones, False, "telefone", "Telefone", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Column widths are fitted again after each rebind in CarregaConfiguracao.
            grdViewTelefones.BestFitColumns()


        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Order matters: the list must be filled before CarregaConfiguracao, because loading sets
    ''' chkAtivarGerenteVirtual, whose CheckedChanged handler runs HabilitaCampos and walks
    ''' _listaChecks. On the first display the list is still empty when HabilitaCampos runs here, so
    ''' its reset loop does nothing.
    ''' </summary>
    Sub NovoFormLoad()

        Try
            HabilitaCampos()
            CarregaListaDeCampos()
            CarregaConfiguracao()
            txtNome.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Every enable flag follows chkAtivarGerenteVirtual; it runs on each change of that box,
    ''' whether the change comes from the user or from CarregaConfiguracao.
    ''' </summary>
    Sub HabilitaCampos()

        Try
            ' Habilita ou desabilita as configurações do gerente virtual
            lciCtrlGrp.Enabled = chkAtivarGerenteVirtual.Checked

            ' Habilita ou desabilita Informações do gerente virtual
            grdControlTelefones.Enabled = chkAtivarGerenteVirtual.Checked
            txtNome.Enabled = chkAtivarGerenteVirtual.Checked
            txtDdd.Enabled = chkAtivarGerenteVirtual.Checked
            txtTelefone.Enabled = chkAtivarGerenteVirtual.Checked

            ' Turning the feature off clears the ten listed options and the select-all box, while
            ' the four unlisted options keep their state and are still saved by Gravar.
            If Not lciCtrlGrp.Enabled Then
                For Each chk In _listaChecks
                    chk.Checked = False
                Next
                chkTodos.Checked = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Sub CarregaListaDeCampos()
        Try
            ' Cleared first because this runs on every visibility change; without it the same
            ' check boxes would be added again each time.
            _listaChecks.Clear()
            _listaChecks.Add(chkCancelamentoExpedicao)
            _listaChecks.Add(chkDesconto)
            _listaChecks.Add(chkGerenciarCancelamentoLancamento)
            _listaChecks.Add(chkGerenciarCancelametoCupom)
            _listaChecks.Add(chkGerenciarContaSemServico)
            _listaChecks.Add(chkGerenciarEsperaBalcao)
            _listaChecks.Add(chkGerenciarExclusao)
            _listaChecks.Add(chkGerenciarOcorrencia)
            _listaChecks.Add(chkGerenciarReabertura)
            _listaChecks.Add(chkGerenciraTransferencia)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the select-all state onto the ten listed boxes only; it is driven by MouseUp, so
    ''' toggling chkTodos from the keyboard does not propagate.
    ''' </summary>
    Sub MarcarTodos()
        Try
            For Each check In _listaChecks
                check.Checked = chkTodos.Checked
            Next
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validation happens at two points. When the feature is on and the grid is empty, a contact is
    ''' required before anything is stored. Separately, any text typed in the three fields must pass
    ''' ValidaCampos before the phone is stored.
    ''' </summary>
    Sub Gravar()

        Try
            'Impede que o usuário ative o Gerente virtual mas não insira contatos e telefones
            If chkAtivarGerenteVirtual.Checked And grdViewTelefones.RowCount <= 0 Then
                If Not ValidaCampos() Then
                    Exit Sub
                End If
            End If

            configuracao = New cls_configuracao

            ' Carrega informações do gerente virtual
            configuracao.GerenteVirtual.DDD = IIf(txtDdd.Text = "", 0, txtDdd.Text)
            configuracao.GerenteVirtual.Telefone = IIf(txtTelefone.Text = "", 0, txtTelefone.Text)
            configuracao.GerenteVirtual.Nome = UtilitariosDll.RemoveAcentuacao(txtNome.Text, False, True, 0, False, False, False, False, False)

            ' Carrega configurações do gerente virtual

            configuracao.GerenteVirtual.GerenteVirtualAtivar = chkAtivarGerenteVirtual.Checked
            configuracao.GerenteVirtual.GerenteVirtualReabertura = chkGerenciarReabertura.Checked
            configuracao.GerenteVirtual.GerenteVirtualExclusao = chkGerenciarExclusao.Checked
            configuracao.GerenteVirtual.GerenteVirtualTransferencia = chkGerenciraTransferencia.Checked
            configuracao.GerenteVirtual.GerenteVirtualCancelamentoCupom = chkGerenciarCancelametoCupom.Checked
            configuracao.GerenteVirtual.GerenteVirtualEsperaBalcao = chkGerenciarEsperaBalcao.Checked
            configuracao.GerenteVirtual.GerenteVirtualAgrupamento = chkAgrupamento.Checked
            configuracao.GerenteVirtual.GerenteVirtualCancelamentoLancamento = chkGerenciarCancelamentoLancamento.Checked
            configuracao.GerenteVirtual.GerenteVirtualDesconto = chkDesconto.Checked
            configuracao.GerenteVirtual.GerenteVirtualSemServico = chkGerenciarContaSemServico.Checked
            configuracao.GerenteVirtual.GerenteVirtualDesagrupamento = chkGerenciarDesagrupamento.Checked
            configuracao.GerenteVirtual.GerenteVirtualFinalizaDelivery = chkGerenciarFinalizaDelivery.Checked
            configuracao.GerenteVirtual.GerenteVirtualExpedicao = chkGerenciarExpedicao.Checked
            configuracao.GerenteVirtual.GerenteVirtualCancelamentoExpedicao = chkCancelamentoExpedicao.Checked
            configuracao.GerenteVirtual.GerenteVirtualOcorrencia = chkGerenciarOcorrencia.Checked
            ' Fills IdConfiguracao, which the settings save below needs as its key.
            configuracao.ObtemIdConfiguracao()

            ' Example: feature on, grid with one phone, all three fields empty, so no validation,
            ' no phone is stored and only the settings are saved. If only the DDD is typed,
            ' ValidaCampos stops at the empty name.
            If txtNome.Text <> "" Or txtDdd.Text <> "" Or txtTelefone.Text <> "" Then
                If Not ValidaCampos() Then
                    Exit Sub
                End If
                ' Uses the DDD, Telefone and Nome assigned above on the same object.
                configuracao.GerenteVirtual.GravarTelefone()
            End If


            ' Only a True result shows the message and reloads, and the reload also empties the
            ' text fields; on False the form keeps what was typed and no message appears.
            If configuracao.GerenteVirtual.GravaConfiguracaoGerenteVirtual(configuracao.IdConfiguracao) Then
                MessageBox.Show("Configuração do Gerente virtual gravada com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

                configuracao = Nothing

                CarregaConfiguracao()
            End If

        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Sub CarregaConfiguracao()

        Try
            configuracao = New cls_configuracao

            ' The id must be known before the stored settings can be read by it.
            configuracao.ObtemIdConfiguracao()

            ' Carrega dados do gerente virtual e suas configurações

            If configuracao.GerenteVirtual.CarregaConfiguracaoGerenteVirtual(configuracao.IdConfiguracao) Then
                ' Set before the individual options: if its value changes, HabilitaCampos may
                ' clear the listed boxes, but the lines that follow assign every box from the
                ' stored values, so the stored state wins.
                chkAtivarGerenteVirtual.Checked = configuracao.GerenteVirtual.GerenteVirtualAtivar
                chkGerenciarReabertura.Checked = configuracao.GerenteVirtual.GerenteVirtualReabertura
                chkGerenciarExclusao.Checked = configuracao.GerenteVirtual.GerenteVirtualExclusao
                chkGerenciraTransferencia.Checked = configuracao.GerenteVirtual.GerenteVirtualTransferencia
                chkGerenciarCancelametoCupom.Checked = configuracao.GerenteVirtual.GerenteVirtualCancelamentoCupom
                chkGerenciarEsperaBalcao.Checked = configuracao.GerenteVirtual.GerenteVirtualEsperaBalcao
                chkAgrupamento.Checked = configuracao.GerenteVirtual.GerenteVirtualAgrupamento
                chkGerenciarCancelamentoLancamento.Checked = configuracao.GerenteVirtual.GerenteVirtualCancelamentoLancamento
                chkDesconto.Checked = configuracao.GerenteVirtual.GerenteVirtualDesconto
                chkGerenciarContaSemServico.Checked = configuracao.GerenteVirtual.GerenteVirtualSemServico
                chkGerenciarDesagrupamento.Checked = configuracao.GerenteVirtual.GerenteVirtualDesagrupamento
                chkGerenciarFinalizaDelivery.Checked = configuracao.GerenteVirtual.GerenteVirtualFinalizaDelivery
                chkGerenciarExpedicao.Checked = configuracao.GerenteVirtual.GerenteVirtualExpedicao
                chkCancelamentoExpedicao.Checked = configuracao.GerenteVirtual.GerenteVirtualCancelamentoExpedicao
                chkGerenciarOcorrencia.Checked = configuracao.GerenteVirtual.GerenteVirtualOcorrencia

                ' Detaching first makes the grid drop its current binding before the freshly
                ' loaded list is attached.
                grdControlTelefones.DataSource = Nothing
                grdControlTelefones.DataSource = configuracao.GerenteVirtual.ListaTelefones
                grdViewTelefones.BestFitColumns()

                ' Leaves the entry fields empty after every successful load, including the reloads
                ' that follow a save or a delete.
                LimparCampos()
                txtNome.Focus()

                configuracao = Nothing
            End If


        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the focused phone after a confirmation whose default button is No; the row is
    ''' identified by DDD and number only.
    ''' </summary>
    Sub ExcluirTelefone()

        Try
            configuracao = New cls_configuracao
            Dim row As DataRow = grdViewTelefones.GetFocusedDataRow()

            If IsNothing(row) Then Exit Sub

            If MessageBox.Show("Tem certeza de que deseja excluir este telefone?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' Integer.Parse throws on a value that is not an integer, and the Catch below logs it
            ' without deleting.
            configuracao.GerenteVirtual.DDD = Integer.Parse(row("ddd").ToString())
            configuracao.GerenteVirtual.Telefone = Integer.Parse(row("telefone").ToString())

            If configuracao.GerenteVirtual.ExcluirTelefone() Then
                MessageBox.Show("Telefone excluído com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

                configuracao = Nothing
                CarregaConfiguracao()
            End If


        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears only the three entry fields, not the options or the grid.
    ''' </summary>
    Sub LimparCampos()

        Try
            txtNome.Text = ""
            txtDdd.Text = ""
            txtTelefone.Text = ""

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the entry fields from the clicked row, so pressing Enter in the phone field sends that
    ''' contact through Gravar again.
    ''' </summary>
    Sub ObterDadosDaGrid()

        Try
            Dim row As DataRow = grdViewTelefones.GetFocusedDataRow()

            If IsNothing(row) Then Exit Sub

            LimparCampos()

            txtNome.Text = row("nome").ToString()
            txtDdd.Text = row("ddd").ToString()
            txtTelefone.Text = row("telefone").ToString()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sends one test message to the focused row's phone through UtilitariosDll.EnviaSms, filling
    ''' operator data from Usuario and store data from DadosEmpresa.
    ''' </summary>
    Sub EnvioSmsTeste()

        Try


            ' With an empty grid there is no row to read, so the method returns before asking for
            ' confirmation.
            If grdViewTelefones.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = grdViewTelefones.GetFocusedDataRow()

            If IsNothing(row) Then Exit Sub

            ' Unlike deletion, the default button here is Yes.
            If MessageBox.Show("Você confirma o envio do sms de teste?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Exit Sub
            End If

            ' The form is disabled while EnviaSms runs and re-enabled on success, on a False
            ' result and in the Catch, so no path leaves it locked.
            Enabled = False

            ' The message is a header line, the current date and time, a greeting with the contact
            ' name passed through TrataLetraIncioMaiusculo, a blank line and a test line.
            If Not UtilitariosDll.EnviaSms(New CytaRio.cls_sms_envio With
                                       {
                                           .CodigoOperador = Usuario.Codigo,
                                           .NomeOperador = Usuario.NomeCompleto,
                                           .Data = Date.Now,
                                           .Ddd = row("ddd").ToString(),
                                           .Fantasia = DadosEmpresa.Fantasia,
                                           .IdLoja = DadosEmpresa.IdLoja,
                                           .Mensagem = "Gerente Virtual - GW" & vbCrLf &
                                                       Date.Now & vbCrLf &
                                                       "Sr(a), " & UtilitariosDll.TrataLetraIncioMaiusculo(row("nome").ToString()) & vbCrLf & vbCrLf &
                                                       "* Teste de Mensagem",
                                           .NumeroCaixa = DadosEmpresa.NumeroCaixa,
                                           .NumeroFechamento = 0,
                                           .Razao = DadosEmpresa.RazaoSocial,
                                           .Telefone = row("telefone").ToString()
                                       }) Then

                Enabled = True

                ' On failure the text shown is whatever UtilitariosDll.Ocorrencia holds after the
                ' send.
                MessageBox.Show(UtilitariosDll.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else


                Enabled = True

                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Enabled = True

            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets chkTodos to True only when every listed box is checked. Example: nine of the ten
    ''' checked gives False and unchecks chkTodos. An empty list gives True.
    ''' </summary>
    Function VerificaMarcacao() As Boolean
        Dim marcados = True

        Try
            For Each check In _listaChecks
                If Not check.Checked Then marcados = False

            Next

            chkTodos.Checked = marcados

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

        Return marcados
    End Function

    ''' <summary>
    ''' The checks run in order and the first failure shows its message, focuses the field and
    ''' returns False. The phone must be numeric and at least 8 characters: "1234567" is rejected
    ''' and "12345678" passes. The option rule counts only the ten listed boxes.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        Try
            Dim algumChecked = False

            For Each check In _listaChecks
                If check.Checked Then algumChecked = True
            Next

            If txtNome.Text = "" Then
                MessageBox.Show("Campo Nome está vazio!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNome.Focus()
                Return False
            End If

            If Not IsNumeric(txtDdd.Text) Then
                MessageBox.Show("Ddd inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDdd.Focus()
                Return False
            End If

            If Not IsNumeric(txtTelefone.Text) Then
                MessageBox.Show("Telefone inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTelefone.Focus()
                Return False
            End If

            If txtTelefone.Text.Length < 8 Then
                MessageBox.Show("Telefone inválido! Falta algum dígito.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTelefone.Focus()
                Return False
            End If

            If Not algumChecked Then
                MessageBox.Show("Marque pelo menos uma configuração!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

        Return True
    End Function

#End Region

#Region "Eventos do Formulário"
    ''' <summary>
    ''' F3 clears the entry fields and F5 saves, the same as the button.
    ''' </summary>
    Private Sub frm_gerente_virtual_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        'Limpar
        If e.KeyCode = Keys.F3 Then
            LimparCampos()
            txtNome.Focus()
        End If

        'Gravar
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

    End Sub

    Private Sub frm_gerente_virtual_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub frm_gerente_virtual_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The form reloads on every show, so hiding and reshowing it discards unsaved edits.
    ''' </summary>
    Private Sub frm_gerente_virtual_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then

            NovoFormLoad()

        End If
    End Sub

#End Region

#Region "Eventos"

    Private Sub chkAtivarGerenteVirtual_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarGerenteVirtual.CheckedChanged
        HabilitaCampos()
    End Sub

    ''' <summary>
    ''' One handler serves all fourteen option boxes and keeps chkTodos in line with the listed ten
    ''' after a mouse click.
    ''' </summary>
    Private Sub chkGerenciarReabertura_MouseUp(sender As Object, e As MouseEventArgs) Handles chkGerenciarReabertura.MouseUp, chkGerenciarOcorrencia.MouseUp, chkGerenciarCancelametoCupom.MouseUp, chkGerenciarEsperaBalcao.MouseUp, chkCancelamentoExpedicao.MouseUp, chkGerenciarExpedicao.MouseUp, chkGerenciarFinalizaDelivery.MouseUp, chkGerenciarDesagrupamento.MouseUp, chkAgrupamento.MouseUp, chkGerenciarExclusao.MouseUp, chkGerenciarContaSemServico.MouseUp, chkDesconto.MouseUp, chkGerenciraTransferencia.MouseUp, chkGerenciarCancelamentoLancamento.MouseUp
        VerificaMarcacao()
    End Sub

    Private Sub chkTodos_MouseUp(sender As Object, e As MouseEventArgs) Handles chkTodos.MouseUp
        MarcarTodos()
    End Sub


    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Gravar()
    End Sub

    ''' <summary>
    ''' Delete in the grid removes the focused phone, after confirmation.
    ''' </summary>
    Private Sub grdControlTelefones_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTelefones.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirTelefone()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the phone field runs the same save as the button.
    ''' </summary>
    Private Sub txtTelefone_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTelefone.KeyDown
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    ''' <summary>
    ''' Both numeric fields use the same key filter, which keeps the values that Gravar converts
    ''' digit-only.
    ''' </summary>
    Private Sub txtDdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDdd.KeyPress
        UtilitariosDll.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub txtTelefone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefone.KeyPress
        UtilitariosDll.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    ''' <summary>
    ''' A row click loads that contact into the entry fields for editing.
    ''' </summary>
    Private Sub grdViewTelefones_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewTelefones.RowClick
        ObterDadosDaGrid()
    End Sub

    ''' <summary>
    ''' Sends a test SMS to the focused contact.
    ''' </summary>
    Private Sub btnTesteSms_Click(sender As Object, e As EventArgs) Handles btnTesteSms.Click

        EnvioSmsTeste()

    End Sub

#End Region
End Class
