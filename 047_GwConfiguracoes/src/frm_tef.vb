' Drives the settings screen for the TEF integration and for fintech tokens. Each time the form
' becomes visible, NovoForm refills the fixed combo options, reloads the fintech grid, clears the
' token box and reads the stored TEF settings for the current register configuration, then enables
' or disables controls to match their check boxes. Saving copies every control value into the Tef
' object of a new cls_configuracao, while fintech rows are added or deleted through its Fintech
' object before the grid is reloaded. The configuracao field is created at the start of each
' operation and set to Nothing at its end, and each public routine logs exceptions through
' ErroGeral instead of rethrowing them.
Imports MireVel.Configuracao
Imports GwEnum.Enumeracao

Public Class frm_tef

    'CRIANDO UMA CLASSE NO FORMULARIO
    Private configuracao As cls_configuracao
    Private configDll As MireVel.Configuracao.Funcoes

    Public Sub New()

        InitializeComponent()
        ' Columns are built once, right after the designer controls exist, so every later
        ' assignment of grdControlFintech.DataSource binds to the fields id, fintech,
        ' nome_operador and datahora.
        CriaGrid()

    End Sub

    Public Sub CriaGrid()

        Try

            ' The id column gets its own set of flags, unlike the three visible columns;
            ' ExcluiFintech reads this field from the focused row, so the list data must keep it.
            UtilitariosDll.CriaColunaGridGeral(grdViewFintech, grdControlFintech, True, "id", "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewFintech, grdControlFintech, False, "fintech", "Fintech", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewFintech, grdControlFintech, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewFintech, grdControlFintech, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Sizes the columns to their headers here; CarregaListagemFintechs fits them again
            ' once rows are present.
            grdViewFintech.BestFitColumns()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub NovoForm()

        Try

            ' Combos are filled first so that CarregaConfiguracao has values to overwrite, and any
            ' field it leaves untouched keeps the defaults set here.
            PreencheCombo()
            CarregaListagemFintechs()
            NovoFormFintech()

            CarregaConfiguracao()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub PreencheCombo()
        Try


            ' PICPAY is the only choice offered, which matches the single branch that GravaFintech
            ' maps to an enum value.
            cmbFintech.Properties.Items.Clear()
            cmbFintech.Properties.Items.Add("PICPAY")
            cmbFintech.Text = "PICPAY"

            cmbModelo.Properties.Items.Clear()
            cmbModelo.Properties.Items.Add("PAYGO")
            cmbModelo.Properties.Items.Add("AUTTAR")
            cmbModelo.Properties.Items.Add("DIAL")
            cmbModelo.Properties.Items.Add("SOFTWARE EXPRESS")
            cmbModelo.Properties.Items.Add("DESTAXA")

            ' The model starts blank, and GravaConfiguracao refuses to save while it stays blank,
            ' so the user must choose one.
            cmbModelo.Text = ""

            cmbViasCliente.Properties.Items.Clear()
            cmbViasLojista.Properties.Items.Clear()

            ' Both receipt copy combos offer 1 to 5 copies and default to 1.
            For i As Integer = 1 To 5
                cmbViasCliente.Properties.Items.Add(i)
                cmbViasLojista.Properties.Items.Add(i)
            Next

            cmbViasCliente.Text = 1
            cmbViasLojista.Text = 1

            cboParcelamento.Properties.Items.Clear()
            cboParcelamento.Properties.Items.Add("ESTABELECIMENTO")
            cboParcelamento.Properties.Items.Add("ADMINISTRADORA")
            cboParcelamento.Properties.Items.Add("AMBOS")

            cboParcelamento.Text = "ESTABELECIMENTO"

            cboQTDParcelas.Properties.Items.Clear()
            ' Offers 1 to 24 installments, which cboQTDParcelas.Text copies into QtdMaxParcelas
            ' when saving.
            For i As Integer = 1 To 24
                cboQTDParcelas.Properties.Items.Add(i)
            Next

            cboQTDParcelas.Text = 1


            cboPagamentoPix.Properties.Items.Clear()
            cboPagamentoPix.Properties.Items.Add("OPCIONAL")
            cboPagamentoPix.Properties.Items.Add("OBRIGATORIO")
            cboPagamentoPix.Properties.Items.Add("NAO RECEBER")

            cboPagamentoPix.Text = "OPCIONAL"

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub CarregaConfiguracao()
        Try

            configuracao = New cls_configuracao

            ' Must run before IdConfigCx is read, because the TEF settings are loaded for that
            ' register configuration id.
            configuracao.ObtemIdConfigCx()

            ' A False result means no settings could be loaded, and the Else branch then applies
            ' blank defaults.
            If configuracao.Tef.CarregaConfiguracao(configuracao.IdConfigCx) Then
                chkHabilitarTef.Checked = configuracao.Tef.HabiltiarTef
                cmbModelo.Text = configuracao.Tef.ModeloTef
                chkComprovanteCliente.Checked = configuracao.Tef.ComprovanteClinete
                chkComprovanteLojista.Checked = configuracao.Tef.ComprovanteLogista
                chkPermitirValorAvulso.Checked = configuracao.Tef.PermitirValorAvulso
                chkSolicitarConfirmacaoTEF.Checked = configuracao.Tef.SolicitarConfirmacao
                ' Numeric copy counts are written straight into the combo text; a stored value
                ' outside 1 to 5 still shows, because only the Text is set.
                cmbViasCliente.Text = configuracao.Tef.ViasCliente
                cmbViasLojista.Text = configuracao.Tef.ViasLojista
                txtCaminhoReq.Text = configuracao.Tef.CaminhoReq
                txtCaminhoResp.Text = configuracao.Tef.CaminhoResp

                chkAtivoParcelamento.Checked = configuracao.Tef.AtivarParcelamento
                cboParcelamento.Text = configuracao.Tef.TipoParcelamento
                cboQTDParcelas.Text = configuracao.Tef.QtdMaxParcelas
                cboPagamentoPix.Text = configuracao.Tef.PagamentoPix

            Else

                ' Installment and Pix fields are not reset here, so they keep the defaults that
                ' PreencheCombo just set, such as ESTABELECIMENTO, 1 and OPCIONAL.
                chkHabilitarTef.Checked = False
                cmbModelo.Text = ""
                chkComprovanteCliente.Checked = False
                chkComprovanteLojista.Checked = False
                chkPermitirValorAvulso.Checked = False
                chkSolicitarConfirmacaoTEF.Checked = False
                cmbViasCliente.Text = 1
                cmbViasLojista.Text = 1
                txtCaminhoReq.Text = ""
                txtCaminhoResp.Text = ""

            End If

            configuracao = Nothing

            ' Called explicitly because CheckedChanged does not fire when a loaded value equals
            ' the current one, which would leave enabled states out of step with the boxes.
            StatusTef()
            StatusViasCliente()
            StatusViasLojista()

            StatusParcelamento()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub StatusTef()

        Try

            ' Turning TEF off disables the whole abaTef tab, but its values are still saved by
            ' GravaConfiguracao.
            If chkHabilitarTef.Checked = True Then
                abaTef.Enabled = True
            Else
                abaTef.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub StatusViasCliente()

        Try

            If chkComprovanteCliente.Checked = True Then
                cmbViasCliente.Enabled = True
            Else
                cmbViasCliente.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub StatusViasLojista()

        Try

            If chkComprovanteLojista.Checked = True Then
                cmbViasLojista.Enabled = True
            Else
                cmbViasLojista.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub StatusParcelamento()

        Try

            If chkAtivoParcelamento.Checked = True Then

                cboParcelamento.Enabled = True
                cboQTDParcelas.Enabled = True

            Else
                cboParcelamento.Enabled = False
                cboQTDParcelas.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub GravaConfiguracao()
        Try

            ' The model is the only field checked; every other value is saved as it is, even from
            ' disabled controls.
            If cmbModelo.Text = "" Then
                MsgBox("Selecione o Modelo do Tef!", vbCritical, "Cydarel")
                cmbModelo.Focus()
                Exit Sub
            End If

            configuracao = New cls_configuracao

            configuracao.Tef.HabiltiarTef = chkHabilitarTef.Checked
            configuracao.Tef.ModeloTef = cmbModelo.Text
            configuracao.Tef.ComprovanteClinete = chkComprovanteCliente.Checked
            configuracao.Tef.ComprovanteLogista = chkComprovanteLojista.Checked
            configuracao.Tef.PermitirValorAvulso = chkPermitirValorAvulso.Checked
            configuracao.Tef.SolicitarConfirmacao = chkSolicitarConfirmacaoTEF.Checked

            ' Copy counts and the installment count are taken as combo text, so the Tef properties
            ' receive whatever the user typed or picked.
            configuracao.Tef.ViasCliente = cmbViasCliente.Text
            configuracao.Tef.ViasLojista = cmbViasLojista.Text

            configuracao.Tef.CaminhoReq = txtCaminhoReq.Text
            configuracao.Tef.CaminhoResp = txtCaminhoResp.Text

            configuracao.Tef.AtivarParcelamento = chkAtivoParcelamento.Checked
            configuracao.Tef.TipoParcelamento = cboParcelamento.Text
            configuracao.Tef.QtdMaxParcelas = cboQTDParcelas.Text
            configuracao.Tef.PagamentoPix = cboPagamentoPix.Text

            ' The id is looked up after the fields are filled and is passed explicitly, so the
            ' save targets the same register configuration that CarregaConfiguracao reads.
            configuracao.ObtemIdConfigCx()

            configuracao.Tef.GravaConfiguracao(configuracao.IdConfigCx)

            configuracao = Nothing

            MsgBox("Configuração Salva com Sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub CaminhoReq()
        Try

            Dim fol As DialogResult
            ' The same folder dialog serves both the request and the response paths; cancelling
            ' leaves the text box unchanged.
            fol = fbDialog.ShowDialog()

            If fol = DialogResult.OK Then
                txtCaminhoReq.Text = fbDialog.SelectedPath
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub CaminhoResp()
        Try

            Dim fol As DialogResult
            fol = fbDialog.ShowDialog()

            If fol = DialogResult.OK Then
                txtCaminhoResp.Text = fbDialog.SelectedPath
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaFintech()

        Try

            ' An empty token stops the save before any configuration object is created.
            If Not ValidaCamposFintech() Then
                Exit Sub
            End If

            configuracao = New cls_configuracao

            ' Only PICPAY sets the Fintech enum; any other text leaves the Fintech property at
            ' whatever value the new object holds.
            Select Case cmbFintech.Text
                Case "PICPAY"
                    configuracao.Fintech.Fintech = MireVel.FintechsEnum.PICPAY
                Case Else

            End Select

            configuracao.Fintech.Token = txtToken.Text
            configuracao.Fintech.GravarFintech()

            configuracao = Nothing

            ' Reloading the grid and clearing the token after a save lets Enter in txtToken start
            ' a new entry at once.
            CarregaListagemFintechs()
            NovoFormFintech()

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbFintech.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub CarregaListagemFintechs()

        Try

            configuracao = New cls_configuracao

            ' The grid shows whatever data the listing call returns; it is rebound in full after
            ' every add or delete rather than updated row by row.
            grdControlFintech.DataSource = configuracao.Fintech.CarregaListagemFintech()
            configuracao = Nothing

            grdViewFintech.BestFitColumns()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub NovoFormFintech()

        Try
            txtToken.Text = ""
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Public Sub ExcluiFintech()

        Try

            Dim dr As DataRow

            ' An empty grid ends the routine quietly, so pressing Delete on no rows does nothing.
            If grdViewFintech.RowCount <= 0 Then Exit Sub

            dr = grdViewFintech.GetFocusedDataRow()

            ' Without a focused data row there is no id to delete.
            If IsNothing(dr) Then Exit Sub

            ' Button2 makes No the default answer, so pressing Enter at the prompt does not delete
            ' the row.
            If MessageBox.Show("Você deseja realmente excluir esta fintech?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vbNo Then Exit Sub

            configuracao = New cls_configuracao

            ' The row key is passed as text taken from the hidden id column.
            configuracao.Fintech.ExcluiFintech(dr("id").ToString)

            configuracao = Nothing

            CarregaListagemFintechs()
            NovoFormFintech()

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when a token was typed; if an exception is logged, control falls through
    ''' and Visual Basic returns the default False, which blocks the save.
    ''' </summary>
    Public Function ValidaCamposFintech() As Boolean

        Try

            If txtToken.Text = "" Then
                MessageBox.Show("Token inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Function

    Private Sub frm_tef_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        ' Runs on every show, not just the first, so reopening the form reloads stored values and
        ' discards unsaved edits.
        If Me.Visible = True Then NovoForm()

    End Sub

    Private Sub chkHabilitarTef_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitarTef.CheckedChanged
        StatusTef()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub

    Private Sub chkComprovanteCliente_CheckedChanged(sender As Object, e As EventArgs) Handles chkComprovanteCliente.CheckedChanged
        StatusViasCliente()
    End Sub

    Private Sub chkComprovanteLojista_CheckedChanged(sender As Object, e As EventArgs) Handles chkComprovanteLojista.CheckedChanged
        StatusViasLojista()
    End Sub

    Private Sub btnCaminhoReq_Click(sender As Object, e As EventArgs) Handles btnCaminhoReq.Click
        CaminhoReq()
    End Sub

    Private Sub btnCaminhoResp_Click(sender As Object, e As EventArgs) Handles btnCaminhoResp.Click
        CaminhoResp()
    End Sub

    Private Sub btnGravarFintech_Click(sender As Object, e As EventArgs) Handles btnGravarFintech.Click
        GravaFintech()
    End Sub


    Private Sub grdViewFintech_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewFintech.KeyDown

        If e.KeyCode = Keys.Delete Then
            ExcluiFintech()
        End If

    End Sub

    Private Sub txtToken_KeyDown(sender As Object, e As KeyEventArgs) Handles txtToken.KeyDown

        ' Return in the token box saves the fintech, the same as clicking btnGravarFintech.
        If e.KeyCode = Keys.Return Then
            GravaFintech()
        End If

    End Sub

    Private Sub chkAtivoParcelamento_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivoParcelamento.CheckedChanged
        StatusParcelamento()
    End Sub
End Class
