' Event handlers and fiscal cancellation routines for the issued-coupons form. The two public
' functions cancel a fiscal coupon through a SAT device, a fiscal manager server or an ECF
' printer, then record the result through vendasFuncoes.fiscal. The grid, keyboard, combo and
' button handlers delegate to loader and reprint routines of the same partial class. Keyboard
' shortcuts F5 to F11 mirror the reprint buttons, and the Delete key mirrors the cancel button, so
' both paths reach the same routines.
Imports GwFiscal
Imports TorvaBex

Partial Public Class frm_cupons_emitidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DADOS FISCAIS"

    ''' <summary>
    ''' Returns True only when the chosen channel confirms the cancellation. On any exception the
    ''' error is logged and the function ends without a Return, so Visual Basic yields the default
    ''' False.
    ''' </summary>
    Public Function CancelaCupomFiscalSAT(drLinha As DataRow) As Boolean
        Try

            Dim vRet As Boolean
            Dim vResposta As String = ""

            ' Runs before any fiscal call, and utilitarios.DataHoraServidor is read again in the
            ' failure branch below.
            Call utilitarios.ObterDataHoraServidor(False)
            ' Maps the sales module onto the SAT module value. A module not listed here leaves
            ' Sat.Modulo with whatever value it already held.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case Is = ModuloSistema.BALCAO
                    vendasFuncoes.fiscal.Sat.Modulo = ModuloVenda.BALCAO

                Case Is = ModuloSistema.Belnonex
                    vendasFuncoes.fiscal.Sat.Modulo = ModuloVenda.Belnonex

                Case Is = ModuloSistema.MESA
                    vendasFuncoes.fiscal.Sat.Modulo = ModuloVenda.MESA

                Case Is = ModuloSistema.CARTAO
                    vendasFuncoes.fiscal.Sat.Modulo = ModuloVenda.CARTAO

                Case Is = ModuloSistema.Delivery
                    vendasFuncoes.fiscal.Sat.Modulo = ModuloVenda.Delivery

            End Select
            ' This flag picks the channel: the SAT device directly, or the fiscal manager server
            ' with a SAT cancellation request. The error message below is read from the same channel.
            If configuracao.Caixa.NaoUsarGerenciadorSat Then

                ' CInt of a non-numeric store id or order number throws, which lands in the Catch
                ' block and returns False.
                vendasFuncoes.fiscal.Sat.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                vendasFuncoes.fiscal.Sat.NumeroPedido = CInt(drLinha("numero_pedido").ToString)

                vRet = vendasFuncoes.fiscal.Sat.CancelamentoCupomFiscal(CStr(drLinha("mesa_agrupamento_numero_pedido".ToString)))
            Else

                ' Only this branch sends the operator of the current register opening along with
                ' the request.
                vendasFuncoes.fiscal.GerenciadorSat.NumeroPedido = CInt(drLinha("numero_pedido").ToString)
                vendasFuncoes.fiscal.GerenciadorSat.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                vendasFuncoes.fiscal.GerenciadorSat.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                vRet = vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CANCELAMENTO_CUPOM)

            End If

            ' On success the fiscal data of the cancelled coupon is reloaded, keyed by store and
            ' grouped order number. Sat.Modulo is passed even when the manager channel was used.
            If vRet Then
                vendasFuncoes.fiscal.CarregaDadosFiscalCupom(CInt(licenca.Cliente(0).DadosFiscais.IdLoja), drLinha("mesa_agrupamento_numero_pedido").ToString, GwFiscal.StatusOperacao.Cancelado,
                                 vendasFuncoes.fiscal.Sat.Modulo, vendasFuncoes.fiscal.Sat.MesaCartao)
                ' Copies the cancellation number and date into Sat.DadosCupomFiscal, so code
                ' reading that object sees cancellation data whichever channel ran.
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.NumeroCupom = vendasFuncoes.fiscal.DadosCupomFiscal.NumeroCupomCancelado
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.DataHoraEmissor = vendasFuncoes.fiscal.DadosCupomFiscal.DataCancelamento

            Else
                If configuracao.Caixa.NaoUsarGerenciadorSat Then
                    MsgBox(vendasFuncoes.fiscal.Sat.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                Else

                    MsgBox(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                End If

                ' On failure the number is blanked and the emitter time falls back to the server
                ' time fetched at the top.
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.NumeroCupom = ""
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.DataHoraEmissor = utilitarios.DataHoraServidor

            End If

            Return vRet

        Catch ex As Exception

            ' Logging replaces any message here. The caller receives False.
            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Function
    ''' <summary>
    ''' Cancels an ECF coupon identified by its COO number. The steps must stay in order: the
    ''' printer is activated, the coupon is cancelled, and only then is the cancellation recorded.
    ''' Each failure shows the device message and returns False.
    ''' </summary>
    Public Function CancelaCupomFiscalECF(numeroCood As Integer, numeroPedido As Integer, motivo As String) As Boolean
        Try

            If Not vendasFuncoes.fiscal.Ecf.AtivarEcf() Then

                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")

                Return False

            End If
            If vendasFuncoes.fiscal.Ecf.CancelaCupomFiscal(numeroCood) = False Then

                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")

                Return False

            End If

            ' The serial and coupon number are read from Ecf.DadosCupomFiscal after the cancel
            ' call, and stored with the store, order, opening operator and the given reason.
            vendasFuncoes.fiscal.EditaCupomCancelado(CInt(licenca.Cliente(0).DadosFiscais.IdLoja), numeroPedido, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeCompletoOperadorAbertura, vendasFuncoes.fiscal.Ecf.DadosCupomFiscal.NumeroSerieCupom,
                    vendasFuncoes.fiscal.Ecf.DadosCupomFiscal.NumeroCupom, GwFiscal.StatusOperacao.Cancelado, motivo)

            Return True

        Catch ex As Exception

            ' As in the SAT routine, an exception is logged and the default False is returned.
            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Function

#End Region

    ''' <summary>
    ''' The Visible check keeps NovoFormLoad from running if the form was hidden by the time Shown
    ''' fires.
    ''' </summary>
    Private Sub frm_cupons_emitidos_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Me.Visible Then

            Call NovoFormLoad()

        End If

    End Sub

    Private Sub frm_cupons_emitidos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' While the form is disabled every shortcut is ignored, which prevents a second action
        ' during a running one.
        If Not Enabled Then

            Exit Sub

        End If


        ' Each key is tested separately, but one event carries one key code, so at most one action
        ' runs.
        If e.KeyCode = Keys.F5 Then

            Call ImprimirCupomFiscal()

        End If
        If e.KeyCode = Keys.F6 Then

            Call ReimprimirCancelamentoCupomFiscal()

        End If
        If e.KeyCode = Keys.F7 Then

            Call ReimprimirPendura()

        End If
        If e.KeyCode = Keys.F8 Then

            Call ReimprimirBaixaConta()

        End If
        If e.KeyCode = Keys.F9 Then

            Call ReimprimirRepique()

        End If
        If e.KeyCode = Keys.F10 Then
            Call ReimprimirPromocao()
        End If

        If e.KeyCode = Keys.F11 Then
            Call ReimprimirCortesia()
        End If

        If e.KeyCode = Keys.Escape Then

            Call Fechar()

        End If

    End Sub
#Region "Opcoes Menu Superior"

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call Fechar()
    End Sub

#End Region

    ''' <summary>
    ''' Clicking a row reloads the detail panels for the focused coupon.
    ''' </summary>
    Private Sub grdControlCupons_Click(sender As Object, e As EventArgs) Handles grdControlCupons.Click

        Call CarregaDadosSelecionados()

    End Sub
    Private Sub grdControlCupons_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCupons.KeyUp

        ' KeyUp fires after arrow navigation has moved the focus, so the details follow the new
        ' row.
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then

            Call CarregaDadosSelecionados()

        End If


    End Sub

    Private Sub grdControlCupons_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCupons.KeyDown

        ' Delete on the coupon grid runs the same cancellation as the delete button.
        If e.KeyCode = Keys.Delete Then


            Call CancelaCupomFiscal()

        End If

    End Sub

    ''' <summary>
    ''' The excluded-coupon grid has its own loaders for payment methods and products.
    ''' </summary>
    Private Sub grdControlCuponsExcluidos_Click(sender As Object, e As EventArgs) Handles grdControlCuponsExcluidos.Click

        Call CarregaFormaPagamentoExcluidos()

        Call CarregaProdutosListagemExcluidos()

    End Sub
    Private Sub grdControlCuponsExcluidos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCuponsExcluidos.KeyUp

        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then

            Call CarregaFormaPagamentoExcluidos()
            Call CarregaProdutosListagemExcluidos()

        End If


    End Sub
    ''' <summary>
    ''' Field visibility is recalculated every time the user switches tab pages.
    ''' </summary>
    Private Sub tabGeralControle_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGeralControle.SelectedPageChanged

        Call OcultaCamposTabControl()

    End Sub

#Region " FUNCOES BOTOES "

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click

        Call Fechar()

    End Sub


    Private Sub btnExcluirNovo_Click(sender As Object, e As EventArgs) Handles btnExcluirNovo.Click

        Call CancelaCupomFiscal()

    End Sub

    Private Sub btnReimprimirCupomNovo_Click(sender As Object, e As EventArgs) Handles btnReimprimirCupomNovo.Click

        Call ImprimirCupomFiscal()

    End Sub

    Private Sub btnReimprimirCancelamentoNovo_Click(sender As Object, e As EventArgs) Handles btnReimprimirCancelamentoNovo.Click

        Call ReimprimirCancelamentoCupomFiscal()


    End Sub

    Private Sub btnReciboPenduraNovo_Click(sender As Object, e As EventArgs) Handles btnReciboPenduraNovo.Click

        Call ReimprimirPendura()


    End Sub

    Private Sub btnBaixaNovo_Click(sender As Object, e As EventArgs) Handles btnBaixaNovo.Click

        Call ReimprimirBaixaConta()

    End Sub
    Private Sub btnRepiqueNovo_Click(sender As Object, e As EventArgs) Handles btnRepiqueNovo.Click

        Call ReimprimirRepique()

    End Sub

    Private Sub btnPromocaoNovo_Click(sender As Object, e As EventArgs) Handles btnPromocaoNovo.Click

        Call ReimprimirPromocao()

    End Sub

    Private Sub btnCortesiaNovo_Click(sender As Object, e As EventArgs) Handles btnCortesiaNovo.Click

        Call ReimprimirCortesia()

    End Sub

#End Region


    ''' <summary>
    ''' Selecting a POS row loads the coupons of that POS terminal.
    ''' </summary>
    Private Sub grdViewPos_Click(sender As Object, e As EventArgs) Handles grdViewPos.Click

        Call CarregaCuponsPosPdv()

    End Sub

    Private Sub btnFechamentoPos_Click(sender As Object, e As EventArgs) Handles btnFechamentoPos.Click

        Call FechamentoPosPdv()

    End Sub

    Private Sub grdViewPos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewPos.KeyUp

        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then

            Call CarregaCuponsPosPdv()

        End If


    End Sub

    Private Sub GwComboComLinha1_selectionChange(sender As Object, e As EventArgs) Handles GwComboComLinha1.SelectionChange

        If GwComboComLinha1.cbo.Text = "TODOS" Then

            Call CarregaListagemCupons(0)
            Call CarregaListagemCuponsExcluidos(0)

        Else

            Call CarregaListagemCupons(CLng(GwComboComLinha1.cbo.Text))
            Call CarregaListagemCuponsExcluidos(CLng(GwComboComLinha1.cbo.Text))

        End If

        ' Payment and product details are reloaded after the coupon lists so they match the
        ' refreshed grid.
        Call CarregaFormaPagamento()
        Call CarregaProdutosListagem()

    End Sub

End Class
