' Lets an operator record a debit or a balance adjustment against the current customer's hanging
' account (pendura), and see and reprint earlier entries. When the form is shown, NovoFormLoad
' embeds the on-screen keyboard, loads the history grid, clears the inputs and sets the title from
' the operacao field. GravaHistorico validates the inputs and fills the shared
' vendasFuncoes.Pendura and LancamentoDados objects. It then generates an order number, saves,
' prints, and restores that shared state. Buttons, F-keys and Enter on the motive box all lead to
' the same few methods.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports TorvaBex

Public Class frm_pendura_debito_acerto
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Variaveis"

    ''' <summary>
    ''' Must be set by the caller before the form is shown; ACERTO selects adjustment mode, and any
    ''' other value is treated as a debit for both the title and the saved operation type.
    ''' </summary>
    Public operacao As OperacaoPedura

#End Region
#Region "Procedimentos"

#Region "Inicializa"
    Sub New()
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
    End Sub
#End Region

#Region "Ativação"
    ''' <summary>
    ''' The history grid is loaded before the inputs are cleared, so the grid reflects the customer
    ''' already set in cadastro.Cliente.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            IncluiTeclado()
            CarregaHistoricoPendura()
            NovoLancamento()
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape,
                    espacoEsquerdoRodape)

            ' The embedded keyboard panel takes space only when the cash opening is flagged as a
            ' touch screen.
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            If operacao = OperacaoPedura.ACERTO Then
                Me.Text = "Acerto de Saldo"
                tituloForm.lblTituloBrancoSuperior.Text = "   Acerto de Saldo"
            Else
                Me.Text = "Inclusão de Débito"
                tituloForm.lblTituloBrancoSuperior.Text = "   Inclusão de Débito"
            End If
            ' Enter in the value box moves on to the motive box, where Enter triggers the save
            ' (see txtMotivo_KeyDown).
            txtValorNew.txt.EnterMoveNextControl = True
            txtValorNew.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            txtMotivoNew.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            txtValorNew.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Teclado"
    ''' <summary>
    ''' Points the shared keyboard at the value field, then hosts the keyboard form inside
    ''' pcTeclado.
    ''' </summary>
    Sub IncluiTeclado()
        Try
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PENDURA_ACERTO_VALOR

            If IsNumeric(form_teclado_alfa_804_222) = True Then
                form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
            End If
            With form_teclado_alfa_804_222
                ' A WinForms form must stop being top-level before it can be added to another
                ' control's Controls collection.
                .TopLevel = False
                ' Clearing first means a repeated load re-adds the keyboard instead of stacking a
                ' second copy.
                pcTeclado.Controls.Clear()
                pcTeclado.Controls.Add(form_teclado_alfa_804_222)
                form_teclado_alfa_804_222.Show()
            End With
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "Controle Lançamento"

#Region "Carrega"
    Sub CarregaHistoricoPendura()
        Try
            ' The customer code is copied into the shared Pendura object because
            ' CarregaHistoricoOperacao takes no arguments.
            vendasFuncoes.Pendura.CodigoCliente = cadastro.Cliente.CodigoCliente
            grdControlHistorico.DataSource = vendasFuncoes.Pendura.CarregaHistoricoOperacao()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Novo"
    Sub NovoLancamento()
        Try

            txtValorNew.txt.Text = ""
            txtMotivoNew.txt.Text = ""

            txtValorNew.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#End Region

    Sub Fechar()
        Hide()
    End Sub

    Async Sub GravaHistorico()
        ' Holds the module that was active before this save, so the sale flow gets it back on
        ' success and on failure.
        Dim Modulo As ModuloSistema
        Try
            Modulo = vendasFuncoes.LancamentoDados.Modulo

            If Not IsNumeric(txtValorNew.txt.Text) Then
                MsgBox("Necessário informar o valor!", MsgBoxStyle.Critical, "Cydarel")
                txtValorNew.Focus()
                Exit Sub
            End If
            ' The text is converted to a number for the comparison: "-5" is rejected, while "0"
            ' passes and is saved.
            If txtValorNew.txt.Text < 0 Then
                MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtValorNew.Focus()
                Exit Sub
            End If
            If Trim(txtMotivoNew.txt.Text) = "" Then
                MsgBox("Necessário informar o motivo,operação cancelada!",
                MsgBoxStyle.Critical, "Cydarel")
                txtMotivoNew.Focus()
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so a stray Enter does not confirm.
            If MsgBox("Você confirma a operação?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then Exit Sub

            ' The form stays disabled across the await below; the form's KeyDown handler returns
            ' early while disabled, so F5 cannot start a second save.
            Me.Enabled = False

            vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.PENDURA
            vendasFuncoes.Pendura.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            vendasFuncoes.Pendura.CodigoCliente = cadastro.Cliente.CodigoCliente
            vendasFuncoes.Pendura.AberturaCaixa = vendasFuncoes.Abertura
            vendasFuncoes.Pendura.LancamentoVenda = vendasFuncoes.LancamentoDados
            vendasFuncoes.Pendura.Valor = txtValorNew.txt.Text
            ' The order number is generated only after the module is switched to PENDURA and the
            ' Pendura fields are filled; the print call below reads it back from
            ' LancamentoDados.NumeroPedido.
            vendasFuncoes.GeraNumeroPedido()
            If operacao = OperacaoPedura.ACERTO Then
                vendasFuncoes.Pendura.OpcaoPendura = TipoOperacaoPendura.ACERTO
            Else
                vendasFuncoes.Pendura.OpcaoPendura = TipoOperacaoPendura.DEBITO
            End If

            vendasFuncoes.Pendura.MotivoDebitoAcerto = txtMotivoNew.txt.Text

            Await vendasFuncoes.Pendura.GravaOperacaoPorEmpresaAsync()
            vendasFuncoes.ImprimirPendura(vendasFuncoes.LancamentoDados.NumeroPedido, False, 42)
            ' The number and motive are cleared after printing so they do not carry into the next
            ' operation on the shared objects.
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.Pendura.MotivoDebitoAcerto = ""

            ' Reloads the grid so the entry just saved appears before the fields are cleared.
            CarregaHistoricoPendura()

            vendasFuncoes.LancamentoDados.Modulo = Modulo
            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!",
                    MsgBoxStyle.Information, "Cydarel")
            NovoLancamento()
            Exit Sub
        Catch ex As Exception
            ' On any failure the same shared state is restored and the form re-enabled, so the
            ' operator can retry.
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.Modulo = Modulo
            Me.Enabled = True

            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub ImprimeHistorico()
        Try
            ' Reprints the receipt for the grid's focused row, using that row's numero_pedido;
            ' with no rows or no focused row it does nothing.
            If tvHistorico.RowCount <= 0 Then Exit Sub
            Dim row As DataRow = tvHistorico.GetFocusedDataRow
            If IsNothing(row) Then Exit Sub

            vendasFuncoes.ImprimirPendura(row("numero_pedido").ToString, False, 42)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
#Region "Eventos"

#Region "Form"
    Private Sub frm_pendura_debito_acerto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The load runs only if the form is actually visible when Shown fires.
        If Visible Then NovoFormLoad()
    End Sub
#End Region

#Region "Botões"
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        NovoLancamento()
    End Sub

#End Region

#Region "Textos"

    Private Sub txtMotivo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMotivoNew.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaHistorico()
        End If
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorNew.KeyPress
        ' The typed character is replaced by what the monetary validator returns, given the text
        ' already in the box.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValorNew.txt.Text)
    End Sub
#End Region

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GravaHistorico()
    End Sub

#Region "Focus"
    ''' <summary>
    ''' The keyboard sector follows focus, so on-screen key presses go to the value or motive field,
    ''' whichever is active.
    ''' </summary>
    Private Sub txtValor_GotFocus(sender As Object, e As EventArgs) Handles txtValorNew.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PENDURA_ACERTO_VALOR
    End Sub

    Private Sub txtMotivo_GotFocus(sender As Object, e As EventArgs) Handles txtMotivoNew.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PENDURA_ACERTO_MOTIVO
    End Sub
#End Region

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ImprimeHistorico()
    End Sub

    Private Sub frm_pendura_debito_acerto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while a save has the form disabled.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then
            NovoLancamento()
        End If
        If e.KeyCode = Keys.F5 Then
            GravaHistorico()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.I AndAlso e.Modifiers = Keys.Control Then
            ImprimeHistorico()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnNovoNew_Click(sender As Object, e As EventArgs) Handles btnNovoNew.Click
        NovoLancamento()
    End Sub

    Private Sub btnGravarNew_Click(sender As Object, e As EventArgs) Handles btnGravarNew.Click
        GravaHistorico()
    End Sub

    Private Sub btnImprimirNew_Click(sender As Object, e As EventArgs) Handles btnImprimirNew.Click
        ImprimeHistorico()
    End Sub
#End Region

End Class
