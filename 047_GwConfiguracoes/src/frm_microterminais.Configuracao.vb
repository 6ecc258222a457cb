' Lets the user configure micro terminals: it lists the saved terminals in a grid, fills the edit
' fields from a grid row or from a stored configuration, and validates and saves the fields back.
' Each load or save creates a new cls_configuracao in the shared configuracao field, uses its
' Microterminais object, and sets the field to Nothing again. Checking or unchecking the scale box
' re-runs ValidaBalanca, so the scale model is always assigned after the box. Picking the GERTEC
' TC506 model shows the consult-screen fields, and saving forces that model's module to CONSULTA.
' Exceptions in the main routines are passed to ErroGeral.GravaErro rather than shown.
Imports MireVel

Partial Public Class frm_microterminais
    Inherits System.Windows.Forms.Form

    Public Sub ValidaBalanca()
        'valida balanca
        Try
            ' Turning the scale on proposes a default model and unlocks the model and serial port
            ' combos; turning it off blanks the model and locks both.
            If chkBalanca.Checked Then
                cmbModeloBalanca.Text = "TOLEDO PRIX III"
                cmbModeloBalanca.Enabled = True
                cmbPortaSerial.Enabled = True
            Else
                cmbModeloBalanca.Text = ""
                cmbModeloBalanca.Enabled = False
                cmbPortaSerial.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaGridTerminais()
        Try
            'carrega grid dos terminais
            configuracao = New cls_configuracao
            ' The grid is bound directly to what CarregaGridListagem returns, and columns are then
            ' resized to fit that data.
            grdControlTerminais.DataSource = configuracao.Microterminais.CarregaGridListagem()
            grdViewTerminais.BestFitColumns()
            ' The shared field is cleared right after use, so no other routine can rely on it
            ' keeping a value between calls.
            configuracao = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub GridViewSelecionadoPreencheForm()
        Try
            'carrega dados terminal selecionado no grid para editar
            If grdViewTerminais.RowCount > 0 Then
                ' GetFocusedDataRow can give Nothing when the focused row is not a data row, hence
                ' the check below.
                Dim row As DataRow = grdViewTerminais.GetFocusedDataRow
                If Not IsNothing(row) Then
                    cmbNumeroTerminal.Text = row("numero_terminal").ToString
                    cmbModulo.Text = row("modulo_terminal").ToString
                    txtEnderecoIpTerminal.Text = row("ip").ToString
                    ' Setting the box raises CheckedChanged, and ValidaBalanca then overwrites the
                    ' model text, so the stored model must be written on the next line, after the
                    ' box.
                    chkBalanca.Checked = IIf(row("balanca").ToString = "SIM", True, False)
                    cmbModeloBalanca.Text = row("modelo_balanca").ToString
                    cmbPortaSerial.Text = row("porta_serial").ToString
                    ' The column text is converted to Boolean, so values such as "True" or "False"
                    ' work; text that does not convert throws and ends up in the catch.
                    chkGerarnumeroAutomatico.Checked = row("gerar_numero_automatico").ToString
                    chkImprimirResumoGeralVenda.Checked = row("imprimir_resumo_venda").ToString
                    chkImprimirResumoItensLancados.Checked = row("imprimir_itens_lancados").ToString
                    chkPedirSenha.Checked = row("pedir_senha").ToString
                    chkSolicitarAtendente.Checked = row("solicitar_atendente").ToString
                    chkSolicitarEntregarNaMesa.Checked = row("solicitar_entregarmesa").ToString
                    chkSolicitarObservacao.Checked = row("solicitar_observacao").ToString
                    chkTerminalValidacaoComanda.Checked = row("terminal_validacao").ToString
                    cmbModeloTerminal.Text = row("modelo_terminal").ToString
                    cmbTempoExibi.Text = row("consulta_tempo_exibir").ToString
                    txtLinha1.Text = row("consulta_linha1").ToString
                    txtLinha2.Text = row("consulta_linha2").ToString
                End If
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaConfiguracao(numeroTerminal As Integer)
        Try
            configuracao = New cls_configuracao
            ' A True result means a stored configuration exists for this number and its values
            ' fill the form; False resets the fields to defaults so a new terminal can be entered.
            If configuracao.Microterminais.CarregaConfiguracao(numeroTerminal) Then
                cmbModeloTerminal.Text = configuracao.Microterminais.ModeloTerminal
                cmbModulo.Text = configuracao.Microterminais.Modulo
                txtEnderecoIpTerminal.Text = configuracao.Microterminais.EnderecoIp
                ' As in the grid fill, the box is set before the scale model so the ValidaBalanca
                ' side effect does not replace the stored model.
                chkBalanca.Checked = configuracao.Microterminais.Balanca
                cmbModeloBalanca.Text = configuracao.Microterminais.ModeloBalanca
                cmbPortaSerial.Text = configuracao.Microterminais.PortaSerial
                chkGerarnumeroAutomatico.Checked = configuracao.Microterminais.GerarNumeroAutomatico
                chkImprimirResumoGeralVenda.Checked = configuracao.Microterminais.ImprimirResumoGeralVenda
                chkImprimirResumoItensLancados.Checked = configuracao.Microterminais.ImprimirResumoItensLancados
                chkPedirSenha.Checked = configuracao.Microterminais.PedirSenha
                chkSolicitarAtendente.Checked = configuracao.Microterminais.SolicitarAtendente
                chkSolicitarEntregarNaMesa.Checked = configuracao.Microterminais.SolicitarEntregarNaMesa
                chkSolicitarObservacao.Checked = configuracao.Microterminais.SolicitarObservacao
                chkTerminalValidacaoComanda.Checked = configuracao.Microterminais.TerminalValidacaoComanda
                cmbTempoExibi.Text = configuracao.Microterminais.ConsultaTempoExibir
                txtLinha1.Text = configuracao.Microterminais.ConsultaLinha1
                txtLinha2.Text = configuracao.Microterminais.ConsultaLinha2
            Else
                'limpa campos
                txtEnderecoIpTerminal.Text = ""
                chkBalanca.Checked = False
                cmbModeloBalanca.Text = ""
                cmbPortaSerial.Text = ""
                cmbModeloTerminal.Text = ""
                ' The display time defaults to 5 instead of blank. Terminal number and module are
                ' left untouched so the user's choice stays.
                cmbTempoExibi.Text = "5"
                txtLinha1.Text = ""
                txtLinha2.Text = ""
                chkGerarnumeroAutomatico.Checked = False
                chkImprimirResumoGeralVenda.Checked = False
                chkImprimirResumoItensLancados.Checked = False
                chkPedirSenha.Checked = False
                chkSolicitarAtendente.Checked = False
                chkSolicitarEntregarNaMesa.Checked = False
                chkSolicitarObservacao.Checked = False
                chkTerminalValidacaoComanda.Checked = False
            End If
            configuracao = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaConfiguracao()
        Try
            'valida
            If String.IsNullOrEmpty(txtMtIp.Text) Then
                MessageBox.Show("Necessário informar o ip local desta estação!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMtIp.Focus()
                Exit Sub
            End If

            If IsNumeric(txtPortaMicroterminal.Text) = False Then
                MessageBox.Show("Necessário informar a porta de conexão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPortaMicroterminal.Focus()
                Exit Sub
            End If

            ' A numeric but non-positive port is refused, e.g. "0" passes IsNumeric yet stops
            ' here; a number too large for Integer makes CInt throw into the catch.
            If CInt(txtPortaMicroterminal.Text) <= 0 Then
                MessageBox.Show("Necessário informar a porta de conexão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPortaMicroterminal.Focus()
                Exit Sub
            End If

            If IsNumeric(cmbNumeroTerminal.Text) = False Then
                MsgBox("Informe o Nº do Terminal", MsgBoxStyle.Critical, "Cydarel")
                cmbNumeroTerminal.Focus()
                Exit Sub
            End If

            If CInt(cmbNumeroTerminal.Text) <= 0 Then
                MsgBox("Informe o Nº do Terminal", MsgBoxStyle.Critical, "Cydarel")
                cmbNumeroTerminal.Focus()
                Exit Sub
            End If

            If cmbModulo.Text = "" Then
                MsgBox("Informe o Módulo!", MsgBoxStyle.Critical, "Cydarel")
                cmbModulo.Focus()
                Exit Sub
            End If

            If txtEnderecoIpTerminal.Text = "" Then
                MsgBox("Informe o Endereço de Ip!", MsgBoxStyle.Critical, "Cydarel")
                txtEnderecoIpTerminal.Focus()
                Exit Sub
            End If

            ' Only text that VB reads as a number passes; on failure the field is also cleared
            ' before focus returns to it.
            If IsNumeric(txtEnderecoIpTerminal.Text) = False Then
                MsgBox("São permitidos apenas números no campo IP do Terminal!", MsgBoxStyle.Critical, "Cydarel")
                txtEnderecoIpTerminal.Text = ""
                txtEnderecoIpTerminal.Focus()
                Exit Sub
            End If

            ' The serial port is required only when a scale is attached.
            If chkBalanca.Checked = True Then
                If cmbPortaSerial.Text = "" Then
                    MsgBox("Informe a Porta Serial!", MsgBoxStyle.Critical, "Cydarel")
                    cmbPortaSerial.Focus()
                    Exit Sub
                End If
            End If

            'carrega e grava configuracao
            configuracao = New cls_configuracao
            ' Any protocol text other than these two leaves MtProtocolo at the value the new
            ' object starts with.
            Select Case cboProtocolo.Text
                Case "VT100"
                    configuracao.Microterminais.MtProtocolo = GwEnum.Enuns.MicroTerminalProtocolo.VT100
                Case "GERTEC"
                    configuracao.Microterminais.MtProtocolo = GwEnum.Enuns.MicroTerminalProtocolo.GERTEC
            End Select
            configuracao.Microterminais.ModeloTerminal = cmbModeloTerminal.Text
            configuracao.Microterminais.NumeroTerminal = cmbNumeroTerminal.Text
            configuracao.Microterminais.Modulo = cmbModulo.Text
            ' For the TC506 model the module chosen in the combo is replaced by CONSULTA.
            If cmbModeloTerminal.Text = "GERTEC TC506" Then
                configuracao.Microterminais.Modulo = "CONSULTA"
            End If
            configuracao.Microterminais.EnderecoIp = txtEnderecoIpTerminal.Text
            configuracao.Microterminais.Balanca = chkBalanca.Checked
            configuracao.Microterminais.ModeloBalanca = cmbModeloBalanca.Text
            ' IIf evaluates both branches; with no scale the stored port becomes 0 whatever the
            ' combo shows.
            configuracao.Microterminais.PortaSerial = IIf(chkBalanca.Checked, cmbPortaSerial.Text, 0)
            configuracao.Microterminais.GerarNumeroAutomatico = chkGerarnumeroAutomatico.Checked
            configuracao.Microterminais.ImprimirResumoGeralVenda = chkImprimirResumoGeralVenda.Checked
            configuracao.Microterminais.ImprimirResumoItensLancados = chkImprimirResumoItensLancados.Checked
            configuracao.Microterminais.PedirSenha = chkPedirSenha.Checked
            configuracao.Microterminais.SolicitarAtendente = chkSolicitarAtendente.Checked
            configuracao.Microterminais.SolicitarEntregarNaMesa = chkSolicitarEntregarNaMesa.Checked
            configuracao.Microterminais.SolicitarObservacao = chkSolicitarObservacao.Checked
            configuracao.Microterminais.TerminalValidacaoComanda = chkTerminalValidacaoComanda.Checked
            configuracao.Microterminais.ConsultaTempoExibir = cmbTempoExibi.Text
            configuracao.Microterminais.ConsultaLinha1 = txtLinha1.Text
            configuracao.Microterminais.ConsultaLinha2 = txtLinha2.Text

            ' The terminal configuration is written first; the station IP and port are set and
            ' saved only afterwards, so an exception in the first save leaves them unwritten.
            configuracao.Microterminais.GravaConfiguracao()
            configuracao.Microterminais.MtIp = txtMtIp.Text
            configuracao.Microterminais.GravaIp(CInt(txtPortaMicroterminal.Text))

            ' The field is released before CarregaGridTerminais runs, because that routine creates
            ' and clears the same shared field itself.
            configuracao = Nothing
            'recarrega grid
            CarregaGridTerminais()
            'mensagem
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Cydarel")

            cmbNumeroTerminal.Focus()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub frm_microterminais_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' NovoForm runs each time the form becomes visible, not only on first load.
        If Visible Then
            NovoForm()
        End If
    End Sub

    Private Sub chkBalanca_CheckedChanged(sender As Object, e As EventArgs) Handles chkBalanca.CheckedChanged
        ValidaBalanca()
    End Sub

    Private Sub cmbNumeroTerminal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNumeroTerminal.SelectedIndexChanged
        ' Choosing a terminal number loads its stored settings, or resets the fields if none
        ' exist.
        CarregaConfiguracao(CInt(cmbNumeroTerminal.Text))
    End Sub

    ''' <summary>
    ''' Click, KeyUp and KeyDown all refill the form, so both mouse and keyboard moves through the
    ''' grid show the focused terminal.
    ''' </summary>
    Private Sub grdControlTerminais_Click(sender As Object, e As EventArgs) Handles grdControlTerminais.Click
        GridViewSelecionadoPreencheForm()
    End Sub

    Private Sub grdControlTerminais_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlTerminais.KeyUp
        GridViewSelecionadoPreencheForm()
    End Sub

    Private Sub grdControlTerminais_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTerminais.KeyDown
        GridViewSelecionadoPreencheForm()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub

    Private Sub btnSalvar_KeyDown(sender As Object, e As KeyEventArgs) Handles btnSalvar.KeyDown
        ' F5 saves only while the save button has focus.
        If e.KeyCode = Keys.F5 Then
            GravaConfiguracao()
        End If
    End Sub

    Private Sub grdViewTerminais_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewTerminais.KeyDown
        ' Delete pressed on the grid view is routed to ExcluiMt.
        If e.KeyCode = Keys.Delete Then
            ExcluiMt()
        End If
    End Sub

    Private Sub txtPortaMicroterminal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPortaMicroterminal.KeyPress
        ' The typed character is swapped for whatever SomenteNumeros returns for this key event.
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub cmbModeloTerminal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModeloTerminal.SelectedIndexChanged
        'seleciona gertec tc 506
        ExibirConfigTermainalConsulta()
    End Sub

    Public Sub ExibirConfigTermainalConsulta()
        ' An exact, case-sensitive match on GERTEC TC506 shows the display time and two text
        ' lines; the module item stays visible for every model.
        If String.Compare(cmbModeloTerminal.Text, "GERTEC TC506") = 0 Then
            lciTempoExibi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciTexto1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciTexto2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciModulo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciTempoExibi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciTexto1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciTexto2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciModulo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Public Sub ExcluiMt()
        Try
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

End Class
