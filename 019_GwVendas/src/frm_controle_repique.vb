' Records, lists, deletes and prints "repique" entries for the register: the user types a value
' and an attendant code, and the form checks them before saving through vendasFuncoes. Typing into
' the code field looks the operator up at once, and the label holding the operator's name is the
' state that later proves to GravaRepique that the code was found. Saving or deleting disables the
' form for the backend call, then NovoRepique clears the inputs and reloads the grid and total.
' The grid's focused row is what deletion and printing act on, and keyboard shortcuts and buttons
' all route into these same few methods.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm_controle_repique

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs from the Shown handler. NovoRepique fills the grid before the footer buttons are
    ''' centred and focus is set, so the form shows current data on first display.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            '*******************************************************************************************************************     
            'Carrega Titulo
            '*******************************************************************************************************************
            tituloForm.lblTituloBrancoSuperior.Text = "   Repique"

            '*******************************************************************************************************************
            'Carrega Teclado
            '*******************************************************************************************************************
            If vendasFuncoes.Abertura.ETelaTouch Then
                ' The touch keyboard starts on the value sector because the value field gets focus
                ' first. The GotFocus handlers below switch the sector as focus moves.
                funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.REPIQUE_VALOR, True)
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            txtValorNew.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ' Enter in the value field moves on to the code field, where a second Enter saves.
            txtValorNew.txt.EnterMoveNextControl = True

            NovoRepique()

            CriaGrid()

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdoRodape)

            txtValorNew.Select()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub CriaGrid()
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears both inputs and the operator name, then reloads the listing and total. Clearing
    ''' lblNome matters because GravaRepique reads an empty name as "attendant not found".
    ''' </summary>
    Public Sub NovoRepique()
        Try
            txtValorNew.txt.Text = ""
            txtCodigoNew.txt.Text = ""
            lblNome.Text = ""

            CarregaListageRepique()

            txtValorNew.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub CarregaListageRepique()
        Try
            ' The total label is taken from vendasFuncoes.Recebimento.Repique, not summed from the
            ' grid rows, so the two match only if the backend keeps them in step.
            grdControlRepique.DataSource = vendasFuncoes.RepiqueCarregaListagem(GwEnum.Enuns.FiltroRepique.Caixa_Especifico, 0)
            lblTotal.Text = "R$ " & utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Recebimento.Repique), True, 2) & Space(2)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Called on every text change of the code field. A non-numeric or non-positive code clears
    ''' both the code and the name. A valid code is looked up by code within the store of the first
    ''' licence client, and the result is written to lblNome.
    ''' </summary>
    Public Sub ConsultaOperador()
        Try
            If Not IsNumeric(txtCodigoNew.txt.Text) Then
                txtCodigoNew.txt.Text = ""
                lblNome.Text = ""
                Exit Sub
            End If

            ' CInt throws on a digit string beyond Int32 range, and the Catch then logs the error
            ' instead of clearing the fields.
            If CInt(txtCodigoNew.txt.Text) <= 0 Then
                txtCodigoNew.txt.Text = ""
                lblNome.Text = ""
                Exit Sub
            End If

            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.CodigoOperador = CInt(txtCodigoNew.txt.Text)

            If cadastro.Operadores.CarregaDadosOperador(GwCadastro.OpcaoConsultaOPeradorEnum.Codigo) Then
                lblNome.Text = cadastro.Operadores.NomeCompleto
            Else
                lblNome.Text = ""
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: value numeric and above zero, code numeric and above zero, then a
    ''' non-empty operator name. Only after that does the user confirm, and No is the default
    ''' button. A failure shows a message, moves focus to the field at fault and stops before
    ''' anything is written.
    ''' </summary>
    Public Sub GravaRepique()
        Try
            If Not IsNumeric(txtValorNew.txt.Text) Then
                MsgBox("Necessário informar o valor!", MsgBoxStyle.Critical, "Cydarel")
                txtValorNew.Focus()
                Exit Sub
            End If

            If CDec(txtValorNew.txt.Text) <= 0 Then
                MsgBox("Necessário informar o valor!", MsgBoxStyle.Critical, "Cydarel")
                txtValorNew.Focus()
                Exit Sub
            End If

            If Not IsNumeric(txtCodigoNew.txt.Text) Then
                MsgBox("Necessário informar o atendente!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoNew.txt.Text = ""
                lblNome.Text = ""
                txtCodigoNew.Focus()
                Exit Sub
            End If

            If CInt(txtCodigoNew.txt.Text) <= 0 Then
                MsgBox("Necessário informar o atendente!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoNew.txt.Text = ""
                lblNome.Text = ""
                txtCodigoNew.Focus()
                Exit Sub
            End If

            If lblNome.Text.Trim = "" Then
                MsgBox("Atendente não encontrado!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoNew.Focus()
                Exit Sub
            End If

            If MsgBox("Você confirma a gravação deste repique?" & vbNewLine & "Atendente: " & lblNome.Text & vbNewLine &
                      "Valor: " & utilitarios.FormataMoedaBrasil(CDec(txtValorNew.txt.Text), True, 2), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If

            Enabled = False
            ' The value is checked as Decimal but sent as Double. Entries saved here are always
            ' flagged as cash and manual.
            vendasFuncoes.GravaRepique(CInt(txtCodigoNew.txt.Text),
                                       lblNome.Text,
                                       CDbl(txtValorNew.txt.Text),
                                       TorvaBex.OpcaoRepique.DINHEIRO,
                                       TorvaBex.ModoRepique.MANUAL)
            ' The form is re-enabled here on success and in the Catch on failure, so a backend
            ' exception cannot leave it locked.
            Enabled = True

            funcoesLocais.FocaFormulario(Me)

            NovoRepique()
            ' Prints whichever grid row is focused after the reload. The new entry is not looked
            ' up by id, so the slip matches it only if the grid focuses that row.
            Imprimir(False)
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Cydarel")
        Catch ex As Exception
            Enabled = True
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub Fechar()
        Hide()
    End Sub

    ''' <summary>
    ''' Acts on the focused grid row. Rows whose "manual" column is "0" are tied to a receipt and
    ''' are refused. Other rows are deleted by their "id" after the user confirms, with No as the
    ''' default button.
    ''' </summary>
    Public Sub ExcluirRepique()
        Try
            If tvRepique.RowCount <= 0 Then Exit Sub

            Dim seleciona As DataRow = tvRepique.GetFocusedDataRow
            If IsNothing(seleciona) Then Exit Sub

            If seleciona.Item("manual").ToString = "0" Then
                MsgBox("Este repique está vinculado ao recebimento, para cancelar é necessário excluir o cupom!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            If MsgBox("Você deseja realmente excluir este repique?" & vbNewLine & "Atendente: " & seleciona.Item("nome_atendente").ToString & vbNewLine &
                      "Valor: " & utilitarios.FormataMoedaBrasil(CDec(seleciona.Item("valor").ToString), True, 2), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If

            Enabled = False
            vendasFuncoes.ExcluiRepique(CStr(0), True, CInt(seleciona.Item("id").ToString))
            Enabled = True

            funcoesLocais.FocaFormulario(Me)

            NovoRepique()
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Cydarel")
        Catch ex As Exception
            Enabled = True
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the number to print from the focused row. For a receipt-linked row (manual "0") with
    ''' numero_pedido 345 it calls ImprimiRepique(345, True, …). For a manual row with id 12 it
    ''' calls ImprimiRepique(12, False, …). A number above Int32 range makes CInt throw, and the
    ''' error is logged through utilitarios with the Caixa module.
    ''' </summary>
    Public Sub Imprimir(isReimpressao As Boolean)
        Try
            Dim numero As Long = 0
            If tvRepique.RowCount <= 0 Then Exit Sub

            Dim seleciona As DataRow = tvRepique.GetFocusedDataRow
            If IsNothing(seleciona) Then Exit Sub

            If seleciona.Item("manual").ToString = "0" Then numero = CLng(seleciona.Item("numero_pedido").ToString) Else numero = CLng(seleciona.Item("id").ToString)

            vendasFuncoes.ImprimiRepique(CInt(numero), CBool(IIf(seleciona.Item("manual").ToString = "0", True, False)), isReimpressao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Caixa, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fechar only hides the form, so the same instance is shown again later. The Visible check
    ''' runs the load only while the form is actually on screen, and each showing reloads it.
    ''' </summary>
    Private Sub frm_controle_repique_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Visible Then NovoFormLoad()
    End Sub

    Private Sub frm_controle_repique_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while a save or delete has the form disabled, which stops a second
        ' backend call from starting. F3 clears, F5 saves, F8 deletes, Esc hides.
        If Not Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then
            NovoRepique()
        End If

        If e.KeyCode = Keys.F5 Then
            GravaRepique()
        End If

        If e.KeyCode = Keys.F8 Then
            ExcluirRepique()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs)
        Fechar()
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorNew.KeyPress
        ' The helper returns the character to keep, and assigning it back to KeyChar is how keys
        ' are filtered as they are typed.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValorNew.txt.Text)
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoNew.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Because this runs on every change, the operator name updates digit by digit as the code is
    ''' typed.
    ''' </summary>
    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoNew.TextChanged
        ConsultaOperador()
    End Sub

    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigoNew.GotFocus
        ' Sends on-screen keyboard input to the code field while it has focus.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.REPIQUE_CODIGO
    End Sub

    Private Sub txtValor_GotFocus(sender As Object, e As EventArgs) Handles txtValorNew.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.REPIQUE_VALOR
    End Sub

    ''' <summary>
    ''' Enter in the code field saves, so the value-then-code flow ends in a save without using the
    ''' mouse.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoNew.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaRepique()
        End If
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs)
        NovoRepique()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs)
        GravaRepique()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs)
        ExcluirRepique()
    End Sub

    Private Sub grdControlRepique_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRepique.KeyDown
        ' Delete on the grid goes through the same manual-only check as F8.
        If e.KeyCode = Keys.Delete Then
            ExcluirRepique()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnNovoNew_Click(sender As Object, e As EventArgs) Handles btnNovoNew.Click
        NovoRepique()
    End Sub

    Private Sub btnGravarNew_Click(sender As Object, e As EventArgs) Handles btnGravarNew.Click
        GravaRepique()
    End Sub

    Private Sub btnExcluirNew_Click(sender As Object, e As EventArgs) Handles btnExcluirNew.Click
        ExcluirRepique()
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' The print button passes True for a reprint, unlike the automatic print after saving,
        ' which passes False.
        Imprimir(True)
    End Sub
End Class
