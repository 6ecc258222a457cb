' Lists issued service invoices and acts on them, and also holds the issuing form's checks and its
' key and button wiring. The text of the filter combo drives three steps that must stay in step:
' SelecaoOpcao shows the matching inputs, ValidaFiltro checks them, and FiltroNFSe reloads the
' grid through fiscal.GetNFSeNotas. The rows selected in that grid feed cancellation, opening
' links, PDF printing and email, and the whole grid feeds the listing printout. The routines share
' the store id in _idLoja, the operator code and name, and the filter controls. Most routines log
' caught exceptions through utilitarios.GravaErroGeral, but a few discard them silently.
Partial Public Class frm_nfse_emissor
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções"

    ''' <summary>
    ''' Efetua seleção da opção no filtro de pesquisa
    ''' </summary>
    ''' <remarks>Utilizado filtro de pequisa após emissão</remarks>
    Sub SelecaoOpcao()

        ' Any exception here is discarded without a message, so the layout keeps whatever
        ' visibility it had reached.
        Try

            ' ocultando campos
            lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' The match is on the displayed text, so each string must equal a combo item exactly,
            ' accents included. For example, "DATA EMISSÃO" shows the two date inputs and the five
            ' text options show the criterion box. Any other text leaves all three hidden, because
            ' they were all reset just above.
            Select Case cboOpcaoFiltro.Text

                Case "DATA EMISSÃO"

                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' The same five option strings are repeated in ValidaFiltro and ImprimirListagem,
                ' so a new option has to be added in all three places.
                Case "FANTASIA TOMADOR", "RAZÃO SOCIAL TOMADOR", "CNPF/CPF TOMADOR", "Nº NFSe", "OPERADOR"

                    lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Carrega filtro de nota fiscal emitida
    ''' </summary>
    Sub FiltroNFSe()

        Try

            ' ValidaFiltro also returns False when it catches an exception, because a Visual Basic
            ' function that ends without Return gives the default value. A failing validation
            ' therefore stops the reload as well.
            If ValidaFiltro() = False Then Exit Sub

            CriaColunasGeradas()

            ' The criterion text and both dates are sent together with the option text, so inputs
            ' hidden by SelecaoOpcao still go with the query. chkExcluidos.Checked is also passed,
            ' and the RowCellStyle handler reads the same checkbox to colour excluded rows.
            grdControlGeradas.DataSource = fiscal.GetNFSeNotas(_idLoja, txtCriterio.Text, dtInicial.EditValue, dtFinal.EditValue, cboOpcaoFiltro.Text, True, chkExcluidos.Checked)
            ' Resizes the columns to the newly bound content after each reload.
            grdViewGeradas.BestFitColumns()

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)

        End Try

    End Sub

    ''' <summary>
    ''' Efetua o cancelamento das NFSes selecionadas em grid
    ''' </summary>
    Sub CancelarNFSe()

        Try

            ' With an empty grid the routine ends without any message.
            If grdViewGeradas.RowCount > 0 Then

                Dim vMotivo As String

                ' GetSelectedRows gives the handles of the highlighted rows. If nothing is
                ' selected the array is empty, and the check below rejects that.
                Dim _rowHandles() As Integer = grdViewGeradas.GetSelectedRows
                If IsNothing(_rowHandles) Then Exit Sub

                ' caso não tenha selecionado pelo menos 1 linha
                If _rowHandles.Length = 0 Then
                    MessageBox.Show("Selecione pelo menos 1 nota fiscal!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' InputBox returns an empty string when the user cancels, so the empty check below
                ' catches both a cancelled prompt and a blank entry. The minimum length rule then
                ' applies to the text after RemoveAcentuacao, not to what was typed.
                vMotivo = utilitarios.RemoveAcentuacao(InputBox("Informe o motivo min. 15 caracteres!", "Gw"), False, True, 0, True, True, False, False, False)

                If String.IsNullOrEmpty(vMotivo) Then
                    MessageBox.Show("Motivo inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If vMotivo.Length < 15 Then
                    MessageBox.Show("Motivo inválido, min. 15 caracteres!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Button2 makes No the default, so pressing Enter on this prompt declines the
                ' cancellation.
                If MessageBox.Show("Você deseja realmente cancelar esta(s) nfse?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

                ' While the form is disabled, the form-level KeyDown handler ignores the F3, F9
                ' and Escape shortcuts.
                Me.Enabled = False

                ' Only rows whose excluidotexto is "NÃO" are sent, and rows already marked "SIM"
                ' are skipped silently. All selected notes get the same reason text.
                For Each rowHandle As Integer In _rowHandles
                    ' verifica se já foi excluída
                    If grdViewGeradas.GetRowCellValue(rowHandle, "excluidotexto") = "NÃO" Then
                        fiscal.NFSeCancelamento(_idLoja, grdViewGeradas.GetRowCellValue(rowHandle, "numero_controle"), vMotivo, _codigoOperador, _nomeOperador)
                    End If
                Next

                ' This message appears after the loop no matter how many rows were actually sent,
                ' even when every selected row was already excluded.
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Enabled = True

                ' Reloading brings in the updated excluidotexto values for the rows just
                ' processed.
                FiltroNFSe()

            End If

        Catch ex As Exception

            ' If a call in the loop throws, the form is re-enabled and the grid reloaded, so
            ' cancellations that finished before the error show up. Only then is the error logged.
            Me.Enabled = True
            FiltroNFSe()
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)

        End Try

    End Sub

    ''' <summary>
    ''' Efetua a impressão do link da NFse
    ''' </summary>
    Sub ImpressaoLink()

        Try

            If grdViewGeradas.RowCount = 0 Then Exit Sub

            Dim _rowHandles() As Integer = grdViewGeradas.GetSelectedRows
            If IsNothing(_rowHandles) Then Exit Sub

            ' caso não tenha selecionado pelo menos 1 linha
            If _rowHandles.Length = 0 Then
                MessageBox.Show("Selecione pelo menos 1 nota fiscal!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Each selected row starts its own process with its link_nota value, so three selected
            ' rows open three viewers.
            For Each rowHandle As Integer In _rowHandles

                Process.Start(grdViewGeradas.GetRowCellValue(rowHandle, "link_nota")) ' abre visualizador

            Next

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)

        End Try

    End Sub

    ''' <summary>
    ''' Efetua impressão da DANFSE
    ''' </summary>
    ''' <remarks></remarks>
    Sub ImpressaoDanfe()

        Try

            Dim vNomeArquivo As String = String.Empty
            Dim vRPS As String = String.Empty

            If grdViewGeradas.RowCount = 0 Then Exit Sub

            Dim _rowHandles() As Integer = grdViewGeradas.GetSelectedRows
            If IsNothing(_rowHandles) Then Exit Sub

            ' caso não tenha selecionado pelo menos 1 linha
            If _rowHandles.Length = 0 Then
                MessageBox.Show("Selecione pelo menos 1 nota fiscal!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' A new GUID-based name for every print keeps earlier PDFs in the Temp folder from
            ' being overwritten.
            vNomeArquivo = utilitarios.GetGuid & ".pdf"

            'intera pelas linhas do grid
            For Each rowHandle As Integer In _rowHandles
                ' Joins the caminho_pdf values with a pipe character. For example, the paths A, B
                ' and C give "A|B|C": the first value gets no leading pipe because vRPS is still
                ' empty. If a leading row's path is empty, vRPS stays empty and the next path also
                ' starts without a pipe.
                vRPS += IIf(String.IsNullOrEmpty(vRPS), grdViewGeradas.GetRowCellValue(rowHandle, "caminho_pdf"), "|" & grdViewGeradas.GetRowCellValue(rowHandle, "caminho_pdf"))
            Next

            'chama impressão de uma ou mais notas selecionadas
            fiscal.NFSeImprimePdf(_idLoja, vRPS, vNomeArquivo)

            ' Success is judged only by whether a file with the generated name exists in the Temp
            ' folder beside the executable, which is also where the opener below looks.
            If IO.File.Exists(Application.StartupPath & "\Temp\" & vNomeArquivo) = False Then
                MessageBox.Show("Erro na montagem do arquivo!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Opens the merged PDF with whatever program the shell uses for PDF files.
            Process.Start(Application.StartupPath & "\Temp\" & vNomeArquivo) ' abre visualizador

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)

        End Try

    End Sub

    ''' <summary>
    ''' Imprime a listagem atual do grid
    ''' </summary>
    Sub ImprimirListagem()

        Try

            Dim vFiltro As String = String.Empty

            ' An empty grid prints nothing and shows no message.
            If grdViewGeradas.RowCount > 0 Then

                Select Case cboOpcaoFiltro.Text

                    Case "DATA EMISSÃO"

                        ' .Date drops the time part. The two dates are turned into text by string
                        ' concatenation, so the header follows the current culture's date format.
                        vFiltro = CDate(dtInicial.EditValue).Date & " à " & CDate(dtFinal.EditValue).Date

                    Case "FANTASIA TOMADOR", "RAZÃO SOCIAL TOMADOR", "CNPF/CPF TOMADOR", "Nº NFSe", "OPERADOR"

                        ' For the text options the header shows only the option name, not the
                        ' criterion that was typed.
                        vFiltro = cboOpcaoFiltro.Text

                End Select

                ' The grid control and its view are passed so the printout follows the rows and
                ' columns currently shown. The fantasy name in the header comes from the first
                ' client entry of the licence.
                utilitarios.ImpressaoDocumento80Col(grdControlGeradas, grdViewGeradas, "NFSe Listagem", vFiltro, _idLoja, _nomeOperador, licenca.Cliente(0).DadosFiscais.Fantasia, Nothing, True)

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)
        End Try

    End Sub

    ''' <summary>
    ''' Abre formulário de envio de email enviando parametros da nota fiscal
    ''' </summary>
    Sub SelecionaEmail()

        Try

            If grdViewGeradas.RowCount = 0 Then Exit Sub

            ' Email works on the focused row only, unlike the other actions, which use the
            ' multi-selection. A focused row that isn't backed by a DataRow comes back as Nothing,
            ' and the routine then exits.
            Dim row As System.Data.DataRow = grdViewGeradas.GetFocusedDataRow()
            If IsNothing(row) Then Exit Sub

            ' numero_controle goes through ToString and CInt, so a value that isn't numeric throws
            ' and is logged by the handler below.
            fiscal.EnviaEmail(_idLoja, CInt(row("numero_controle").ToString), _codigoOperador, _nomeOperador, False)

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)

        End Try

    End Sub

    ''' <summary>
    ''' Valida dados do filtro de pesquisa
    ''' </summary>
    ''' <returns></returns>
    Function ValidaFiltro() As Boolean

        Try

            ' Only the option currently chosen is checked. Any other combo text falls through and
            ' returns True.
            Select Case cboOpcaoFiltro.Text

                Case "DATA EMISSÃO"

                    ' Only a start date strictly later than the end date fails, so a range that
                    ' begins and ends on the same day is accepted.
                    If CDate(dtInicial.EditValue) > CDate(dtFinal.EditValue) Then
                        MessageBox.Show("Data inicial superior a data final!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        dtInicial.Focus()
                        Return False
                    End If

                Case "FANTASIA TOMADOR", "RAZÃO SOCIAL TOMADOR", "CNPF/CPF TOMADOR", "Nº NFSe", "OPERADOR"

                    ' Text made only of spaces passes, because only null or empty text is
                    ' rejected.
                    If String.IsNullOrEmpty(txtCriterio.Text) Then
                        MessageBox.Show("Dados inválidos!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If

            End Select

            ' Reaching the catch block returns False by default, so a validation that throws also
            ' blocks the search.
            Return True

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)

        End Try

    End Function

    ''' <summary>
    ''' Valida dados do formulário
    ''' </summary>
    ''' <returns></returns>
    Function Validacao() As Boolean

        Try

            ' The emission-date check below reads utilitarios.DataHoraServidor, so this call has
            ' to run before it.
            utilitarios.ObterDataHoraServidor(False)

            ' Labels that aren't numeric are reset to "0" rather than failing validation; for
            ' example, a blank series label becomes "0".
            If Not IsNumeric(lblSerieRps.Text) Then lblSerieRps.Text = "0"
            If Not IsNumeric(lblNumeroRps.Text) Then lblNumeroRps.Text = "0"
            If Not IsNumeric(lblNumeroControle.Text) Then lblNumeroControle.Text = "0"

            If Not IsDate(dtEmissao.EditValue) Then
                MessageBox.Show("Data de emissão inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Only the calendar dates are compared, so an emission date of today passes and
            ' tomorrow fails.
            If CDate(dtEmissao.EditValue).Date > utilitarios.DataHoraServidor.Date Then
                MessageBox.Show("Data de emissão superior a data atual!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Checks run in a fixed order and stop at the first failure with its own message. Only
            ' the editable boxes get focus; the label checks don't move focus.
            If Not IsNumeric(txtCodigoCliente.Text) Then
                MessageBox.Show("Código de cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigoCliente.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(lblRazaoSocial.Text) Then
                MessageBox.Show("Razão/Nome do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblFantasia.Text) Then
                MessageBox.Show("Fantasia do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblCep.Text) Then
                MessageBox.Show("Cep do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblEndereco.Text) Then
                MessageBox.Show("Endereço do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblNumeroEndereco.Text) Then
                MessageBox.Show("Numero do Endereço do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblBairro.Text) Then
                MessageBox.Show("Bairro do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblCidade.Text) Then
                MessageBox.Show("Cidade do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblEstado.Text) Then
                MessageBox.Show("Estado do cliente inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblCodigoIbge.Text) Then
                MessageBox.Show("Código Ibge inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If Not IsNumeric(txtCodigoProduto.Text) Then
                MessageBox.Show("Código do item inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigoProduto.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(lblCodigoServico.Text) Then
                MessageBox.Show("Código serviço inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(lblNomeServico.Text) Then
                MessageBox.Show("Serviço inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' IsNumeric runs first so that CDec on the next check can't throw on text such as
            ' letters.
            If Not IsNumeric(txtValorManual.Text) Then
                MessageBox.Show("Total inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValorManual.Focus()
                Return False
            End If

            ' A zero or negative value such as "-5" passes IsNumeric but is rejected here.
            If CDec(txtValorManual.Text) <= 0 Then
                MessageBox.Show("Total inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValorManual.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(txtDescricao.Text) Then
                MessageBox.Show("Descrição inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDescricao.Focus()
                Return False
            End If

            ' Falling into the catch block returns the default False, so an unexpected error also
            ' counts as invalid data.
            Return True

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)

        End Try

    End Function

#End Region

#Region " Eventos do Form "

    ''' <summary>
    ''' All load-time setup is left to NovoFormLoad.
    ''' </summary>
    Private Sub frm_nfse_emissor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        NovoFormLoad()

    End Sub

#End Region

#Region "Eventos de Teclas"

    Private Sub frm_nfse_emissor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Shortcuts are ignored while the form is disabled, for example during the cancellation
        ' loop in CancelarNFSe.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then NovaNota()
        If e.KeyCode = Keys.F9 Then GerarNFSe()
        If e.KeyCode = Keys.Escape Then Fechar()

    End Sub

    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown

        If e.KeyCode = Keys.F2 Then PesquisaCliente()
        ' F2 opens the customer search, and Enter loads the customer fields for the typed code.
        If e.KeyCode = Keys.Enter Then CarregaCamposCliente()

    End Sub

    Private Sub txtCodigoCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoCliente.KeyPress

        ' SomenteNumeros returns the character to keep, and writing it back into e.KeyChar filters
        ' the keystroke.
        e.KeyChar = utilitarios.SomenteNumeros(e)

    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown

        If e.KeyCode = Keys.F2 Then PesquisaProduto()
        If e.KeyCode = Keys.Enter Then txtValorManual.Focus()

    End Sub

    ''' <summary>
    ''' Product fields reload on every change of the code, not only when Enter is pressed.
    ''' </summary>
    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged

        CarregaCamposProduto()

    End Sub

    Private Sub txtCodigoCliente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCliente.EditValueChanged

        ' Clearing happens as soon as the code stops being numeric, for example when the box is
        ' emptied.
        If Not IsNumeric(txtCodigoCliente.Text) Then
            LimpaCamposCliente()
        End If

    End Sub

#End Region

#Region "Botões"

    Private Sub btnGerarNFSe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarNFSe.ItemClick

        GerarNFSe()

    End Sub

#End Region

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress

        e.KeyChar = utilitarios.SomenteNumeros(e)

    End Sub

    ''' <summary>
    ''' Carrega Nota fiscal selecionada em grid 
    ''' </summary>
    Private Sub grdViewPendente_DoubleClick(sender As Object, e As EventArgs) Handles grdViewPendente.DoubleClick

        CarregaNotaPendenteSelecionada()

    End Sub

    Private Sub grdViewPendente_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewPendente.KeyDown

        If e.KeyCode = Keys.Delete Then ExcluirNFSePendente()

    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick

        NovaNota()

    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick

        Fechar()

    End Sub


    Private Sub txtValorManual_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorManual.KeyPress

        ' The current text is passed along so the keystroke can be judged against what is already
        ' typed.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValorManual.Text)

    End Sub

    Private Sub txtValorManual_EditValueChanged(sender As Object, e As EventArgs) Handles txtValorManual.EditValueChanged

        ' The invoice value is recalculated on every edit of the manual amount.
        CalculaValorNFSe()

    End Sub

    Private Sub txtValorManual_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorManual.KeyDown

        ' Enter in the amount box issues the invoice directly, the same as F9 or the generate
        ' button.
        If e.KeyCode = Keys.Enter Then GerarNFSe()

    End Sub

    Private Sub tabGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGeral.SelectedPageChanged

        ' OcultaBtns receives the tab's caption text, so renaming a tab changes what it receives.
        OcultaBtns(e.Page.Text)

    End Sub

    Private Sub cboOpcaoFiltro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoFiltro.SelectedIndexChanged

        SelecaoOpcao()

    End Sub

    Private Sub btnPesquisa_Click(sender As Object, e As EventArgs) Handles btnPesquisa.Click

        FiltroNFSe()

    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown

        ' Key code 13 is the same as Keys.Enter.
        If e.KeyCode = 13 Then FiltroNFSe()

    End Sub

    Private Sub cboOpcaoFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles cboOpcaoFiltro.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                ' Enter moves focus to the input the date option uses; any other option sends
                ' focus to the criterion box.
                If cboOpcaoFiltro.Text = "DATA EMISSÃO" Then
                    dtInicial.Focus()
                Else
                    txtCriterio.Focus()
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCancelarNFSe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelarNFSe.ItemClick

        CancelarNFSe()

    End Sub

    Private Sub grdViewGeradas_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewGeradas.RowCellStyle

        Try

            If grdViewGeradas.RowCount < 0 Then Exit Sub

            ' Excluded rows are highlighted only while the show-excluded checkbox is ticked.
            If chkExcluidos.Checked = False Then Exit Sub

            ' Rows marked "SIM" get a dark red background with white text. Errors in this style
            ' handler are swallowed so that painting continues.
            If grdViewGeradas.GetRowCellValue(e.RowHandle, "excluidotexto") = "SIM" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If

        Catch

        End Try

    End Sub

    Private Sub btnImpressaoListagemMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpressaoListagemMenu.ItemClick

        ImprimirListagem()

    End Sub

    Private Sub btnImpressaoDanfe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpressaoDanfe.ItemClick

        ImpressaoDanfe()

    End Sub

    Private Sub btnImpressaoLink_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpressaoLink.ItemClick

        ImpressaoLink()

    End Sub

    Private Sub btnEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmail.ItemClick

        SelecionaEmail()

    End Sub

End Class
