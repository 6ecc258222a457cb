' Table, card and counter operations for the sales keyboard form: each routine guards itself, then
' opens a helper dialog, prints a summary or updates the screen, and most routines catch
' exceptions and log them through funcoesLocais.GravaErroGeral. The dialog routines mostly follow
' one order: refuse while a sale is open (VerificaVendaAberta), check the user's profile
' permission, create the dialog field only if it is still Nothing so later calls reuse that
' instance, show it modally, then call NovaVenda. They share state through fields such as
' vendasFuncoes.LancamentoDados, whose MesaCartao and Modulo values drive summary printing, the
' table grid and input focus. Footer menu buttons, field backgrounds, the map button and the
' product picture are also kept here.
Imports GwOffice.EnumGw
Imports TorvaBex

Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the table/card transfer dialog; NovaVenda runs after the dialog closes, whatever the
    ''' user did in it, so the keyboard starts from a fresh sale.
    ''' </summary>
    Public Sub Transferencia()
        Try
            ' An open sale blocks the transfer; True is passed here, while the summary routine
            ' passes False because it uses the result to pick a branch instead of refusing.
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ModuloMesaCartaoTransferencia) Then Exit Sub

            ' The dialog is created once and kept in the field, so state left in that form
            ' survives between calls.
            If IsNothing(form_transferencia) Then form_transferencia = New frm_transferncia

            form_transferencia.ShowDialog()

            Call NovaVenda()

        Catch ex As Exception

            ' Unlike most routines below, this one logs with False as the second argument.
            Call funcoesLocais.GravaErroGeral(ex, False)

        End Try
    End Sub

    ''' <summary>
    ''' Same guard order as Transferencia but with the unlock permission, and no NovaVenda follows
    ''' the dialog.
    ''' </summary>
    Public Sub DesBloqueioLancamento()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ModuloMesaCartaoDesbloqueio) Then Exit Sub

            If IsNothing(form_desbloqueio_lancamento) Then form_desbloqueio_lancamento = New frm_desbloquear_lancamento

            form_desbloqueio_lancamento.ShowDialog()

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, False)

        End Try
    End Sub

    ''' <summary>
    ''' Prints a summary and is available only when the receive button's layout item is shown; the
    ''' open-sale check picks the content rather than refusing.
    ''' </summary>
    Public Sub ResumoMovimentoSalao()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ModuloMesaCartaoResumo) Then Exit Sub

            ' The status bar opened here must be closed on every exit path: the failure branches,
            ' the normal end and the Catch all call BarraFechar.
            Call funcoesLocais.BarraStatus(Me, 1, 2, "Imprimindo...")

            'Caso tenha uma venda aberta, o resumo será a pre-conta do pedido em andamento, caso não, será apresentado o estado 
            'de todas as mesas ocupadas no momento
            If funcoesLocais.VerificaVendaAberta(False) Then

                'Alimenta configuração com o número de controle para impressão do resumo
                impressor.DadosPesquisa = New MireVel.cls_dados_consulta_impressora
                ' Both branches fill the query with the current MesaCartao; with no sale open this
                ' may be 0, and ResumoSalao still receives it.
                impressor.DadosPesquisa.NumeroControle = vendasFuncoes.LancamentoDados.MesaCartao

                ' On failure the status bar is closed, the form is re-enabled, an error box is
                ' shown and NovaVenda resets the screen before leaving, so nothing is printed.
                If Not impressor.PreConta(False, True) Then

                    Call funcoesLocais.BarraFechar()
                    Enabled = True

                    MsgBox("Ocorreu um erro ao realizar o resumo!", MsgBoxStyle.Critical, "Cydarel")

                    Call NovaVenda()


                    Exit Sub

                End If

                ' The print queue is replaced, not appended to, so it holds exactly one document
                ' built from the text the printer object just produced.
                vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)

                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(impressor.ConteudoImpressao))

                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)

            Else

                'Alimenta configuração com o número de controle para impressão do resumo
                impressor.DadosPesquisa = New MireVel.cls_dados_consulta_impressora
                impressor.DadosPesquisa.NumeroControle = vendasFuncoes.LancamentoDados.MesaCartao

                ' With no open sale the salon-wide summary is built instead; the failure handling
                ' mirrors the pre-bill branch.
                If Not impressor.ResumoSalao(42) Then

                    Call funcoesLocais.BarraFechar()
                    Enabled = True

                    MsgBox("Ocorreu um erro ao realizar o resumo!", MsgBoxStyle.Critical, "Cydarel")

                    Call NovaVenda()


                    Exit Sub

                End If

                vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)

                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(impressor.ConteudoImpressao))

                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)

            End If

            Call funcoesLocais.BarraFechar()

        Catch ex As Exception

            'Fecha o status antes de mostrar a mensagem
            Call funcoesLocais.BarraFechar()

            ' The status bar is closed first so the error message is not shown behind it.
            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Reloads a table from the number typed in txtMesa; text that IsNumeric rejects leaves the
    ''' screen untouched.
    ''' </summary>
    Public Sub CarregaDadosMesaSelecionaMapa()
        Try

            Dim intNumero As Integer = 0

            If IsNumeric(txtMesa.Text) Then

                ' The number is read before NovaVenda and written back after it, so the typed
                ' table survives the reset even if NovaVenda clears the field; non-integer text
                ' accepted by IsNumeric is rounded by CInt.
                intNumero = CInt(txtMesa.Text)

                Call NovaVenda()

                txtMesa.Text = intNumero

                Call ChecagemMesaCartao()

            End If

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Acts only in the CARTAO module; in any other module the call does nothing, without a
    ''' message.
    ''' </summary>
    Public Sub AbreBloqueiCartao()
        Try

            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.CARTAO Then

                If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

                If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ModuloMesaCartaoBloqueio) Then Exit Sub

                If IsNothing(form_bloquear_cartao) Then form_bloquear_cartao = New frm_bloquear_cartao

                form_bloquear_cartao.ShowDialog()

                Call NovaVenda()

            End If

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    'Formulário utilizado para efetuar o pagamento de parte da conta, não podendo trocar o produto, mas podendo realizar o pagamento de
    'alguns itens para receber aquele montante
    Public Sub CalculoParcial()
        ' Gated by the receive button's visibility and by the open-sale check only; no profile
        ' permission is checked here.
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            If IsNothing(form_pagamento_parcial) Then form_pagamento_parcial = New frm_pagamento_parcial

            ' Passing Me makes this form the owner of the partial payment dialog, unlike the other
            ' dialogs here.
            form_pagamento_parcial.ShowDialog(Me)

            Call NovaVenda()

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    'Formulário utilizado para configurar o tamanho de cada bloco do mapa
    Public Sub MapaConfiguracao()
        Try
            ' Same guards as the partial payment: receive button visible and no sale open, with no
            ' permission check.
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            If IsNothing(form_mapa_configuracao) Then form_mapa_configuracao = New frm_configuracao_mapa_mesa_cartao

            form_mapa_configuracao.ShowDialog()

            Call NovaVenda()

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the grid of tables linked to the current launch and decides whether the floating
    ''' map button should be shown.
    ''' </summary>
    Public Sub CarregaMesaLancamento()
        Try

            Dim strResult As String
            Dim arrResult() As String

            ' Rows are cleared first, so when MesaCartao is 0 the grid ends up empty.
            dtMesaLancamento.Rows.Clear()

            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then

                ' The SQL helper is asked for the grouped numbers as one comma-separated string.
                strResult = vendasFuncoes.MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0)

                ' Split always returns at least one element, so an empty string still adds one row
                ' with an empty first column. Example: "5,7" in module CARTAO gives rows (5,
                ' CARTAO) and (7, CARTAO).
                arrResult = Split(strResult, ",")

                If arrResult.Length > 0 Then

                    For intContador = 0 To arrResult.Length - 1

                        dtMesaLancamento.Rows.Add(arrResult(intContador), vendasFuncoes.LancamentoDados.Modulo.ToString)

                    Next

                End If

            End If

            grdControlMesaLancamento.DataSource = dtMesaLancamento

            If IsNothing(form_mesa_cartao_botao_mapa) Then form_mesa_cartao_botao_mapa = New frm_mesa_cartao_botao_mapa

            ' Rows in the grid hide the map button window; with none, the timer is started only if
            ' the window is not already visible.
            If tvMesaLancamento.RowCount > 0 Then
                If form_mesa_cartao_botao_mapa.Visible Then form_mesa_cartao_botao_mapa.Visible = False
            Else
                If Not form_mesa_cartao_botao_mapa.Visible Then tmrBotaoMapa.Enabled = True
            End If
        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the consumption lookup; the dialog can leave a table or card in
    ''' LancamentoDados.MesaCartao, which decides what happens next.
    ''' </summary>
    Public Sub ConsultaConsumoCliente()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            If IsNothing(form_consulta_consumo) Then form_consulta_consumo = New frm_consulta_consumo_cartao

            form_consulta_consumo.ShowDialog()

            'Caso o usuário tenha aberto o brw e selecionado uma mesa/cartão, já carregamos os dados da mesma
            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then

                ' A chosen table or card is copied into txtMesa and checked as if typed, so the
                ' sale loads without a reset.
                txtMesa.Text = CStr(vendasFuncoes.LancamentoDados.MesaCartao)

                Call ChecagemMesaCartao()

                'Só damos a nova se nenhum cartão estiver aberto ao voltar para o teclado
            Else

                Call NovaVenda()

            End If

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try


    End Sub

    'Metodo usado para gerar o cartao da portaria
    Public Sub PortariaGeraCartao()
        Try

            ' Each portaria routine exits early when its layout item is hidden, which is how the
            ' feature is switched off.
            If lciBtnGerarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            'Verifica se o usuário tem acesso a opção de gerar o cartão da portaria
            If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PortariaGeraCartao) Then Exit Sub

            If IsNothing(form_portaria_geracao) Then form_portaria_geracao = New frm_portaria_geracao

            form_portaria_geracao.ShowDialog()

            Call NovaVenda()

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    'Metodo usado para validar o cartao da portaria
    Public Sub ValidacaoCartao()
        Try

            ' Same guards as generating a card, but written as a block that runs only while the
            ' validate item is visible.
            If Not Me.lciValidarCartaoPortaria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then

                If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

                'Verifica se o usuário tem acesso para verificar a validade de algum cartão
                If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PortariaValidacao) Then Exit Sub

                If IsNothing(form_portaria_validacao) Then form_portaria_validacao = New frm_portaria_validacao

                form_portaria_validacao.ShowDialog()

                Call NovaVenda()

            End If
        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Makes the footer CheckButtons act like one radio group and switches the footer page to match
    ''' the chosen button.
    ''' </summary>
    Public Sub AlteraImgemBotoesRodape(ByVal btn As DevExpress.XtraEditors.CheckButton)
        Try
            btn.Checked = True

            Dim objControl As Control
            Dim strNomeControl As String
            Dim objBotao As DevExpress.XtraEditors.CheckButton

            ' Only direct children of lcBaseRodape are visited; every other CheckButton is
            ' unchecked and loses its marker image.
            For Each objControl In Me.lcBaseRodape.Controls
                strNomeControl = objControl.Text
                objBotao = TryCast(objControl, DevExpress.XtraEditors.CheckButton)
                If Not objBotao Is Nothing Then
                    If Not objBotao Is btn Then
                        objBotao.Checked = False
                        objBotao.Appearance.Image = Nothing
                    End If
                End If
            Next

            btn.Appearance.Image = My.Resources.linha_vermelha_menu

            ' The page is chosen by comparing control names; each branch except TEF also recenters
            ' that page's buttons with its own left spacer.
            Select Case btn.Name
                Case chkBtnCaixa.Name
                    nvpFrameMenuRodape.SelectedPage = nvpCaixa
                    'Centraliza botões
                    Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseMenuCaixa, espacoEsquerdoCaixa)
                Case chkBtnOperacoes.Name
                    nvpFrameMenuRodape.SelectedPage = nvpOperacoes
                    'Centraliza botões
                    Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseMenuOperacoes, espacoEsquerdoOperacoes)
                Case chkBtnUtilitarios.Name
                    nvpFrameMenuRodape.SelectedPage = nvpUtilitarios
                    'Centraliza botões
                    Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseMenuUtilitarios, espacoEsquerdoUtilitarios)
                Case chkBtnResumo.Name
                    nvpFrameMenuRodape.SelectedPage = nvpResumo
                    'Centraliza botões
                    Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lciBaseMenuResumo, EmptySpaceItem7)
                ' Matches only when the button's name equals the TEF page's name, and it switches
                ' the page without recentring.
                Case nvpTef.Name
                    nvpFrameMenuRodape.SelectedPage = nvpTef
                Case chkBtnPortaria.Name
                    nvpFrameMenuRodape.SelectedPage = nvpPortaria
                    'Centraliza botões
                    Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseMenuPortaria, espacoEsquerdoPortaria)
                Case chkBtnFechamento.Name
                    nvpFrameMenuRodape.SelectedPage = nvpFechamento
                    'Centraliza botões
                    Call funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseMenuFechamento, espacoEsquerdoFechamento)
            End Select


        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Gives a focused editor's frame the focus background, but only when the editor sits directly
    ''' in a Panel.
    ''' </summary>
    Public Sub CamposFocados(ByVal txt As DevExpress.XtraEditors.TextEdit)
        Try

            Dim pnlPai As Panel = TryCast(txt.Parent, Panel)

            If Not pnlPai Is Nothing Then

                pnlPai.BackgroundImage = My.Resources.fundoTextBaseFocus

            Else

                If Not pnlPai Is Nothing Then pnlPai.BackgroundImage = My.Resources.fundoTextBase202

            End If

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the frame background of a disabled TextEdit or ComboBoxEdit; an enabled editor leaves
    ''' the background as it is.
    ''' </summary>
    Public Sub CamposDesabilitados(ByVal sender As Object)
        Try

            Dim txt As DevExpress.XtraEditors.TextEdit = TryCast(sender, DevExpress.XtraEditors.TextEdit)

            If IsNothing(txt) Then

                txt = TryCast(sender, DevExpress.XtraEditors.ComboBoxEdit)

            End If

            If Not txt Is Nothing Then

                Dim pnlPai As Panel = TryCast(txt.Parent, Panel)

                If Not pnlPai Is Nothing Then

                    If txt.Enabled = False Then

                        pnlPai.BackgroundImage = Nothing

                    End If

                End If

            End If


        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Pairs each input panel with the editor it frames; the list is local, so any effect comes
    ''' from the cls_manipula_campos constructor.
    ''' </summary>
    Public Sub DesenharCampos()
        Try

            Dim campos As New List(Of cls_manipula_campos)


            campos.Add(New cls_manipula_campos(pnlTxtMesa, txtMesa))
            campos.Add(New cls_manipula_campos(pnlEntregarNaMesa, txtEntregarNaMesa))
            campos.Add(New cls_manipula_campos(pnlTxtPosicao, txtPosicaoMesa))
            campos.Add(New cls_manipula_campos(pnlAtendente, txtCodigoAtendente))
            campos.Add(New cls_manipula_campos(pnlCodigoProduto, txtCodigoProduto))
            campos.Add(New cls_manipula_campos(pnlQuantidade, txtQtd))
            campos.Add(New cls_manipula_campos(pnlObservacao, cmbObservacoes))

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    'Metodo utilizado para posicionar o botão do mapa.
    Public Sub BotaoMapaSalao()
        ' The map button is shown only when all three hold: a table or card module is licensed for
        ' the first client, the keyboard table or card mode is configured, and no products are
        ' listed yet.
        Try
            Dim scrSize As Drawing.Rectangle
            Dim frmSize As Drawing.Size = New Drawing.Size(form_mesa_cartao_balcao_teclado.Width, form_mesa_cartao_balcao_teclado.Height)

            If licenca.Cliente(0).Modulos.Mesa Or
               licenca.Cliente(0).Modulos.MesaLancamento Or
               licenca.Cliente(0).Modulos.Cartao Or
               licenca.Cliente(0).Modulos.CartaoLancamento Then

                If configuracao.Caixa.ModuloCartaoTeclado Or
                configuracao.Caixa.ModuloMesaTeclado Then

                    If Not grdViewProdutos.RowCount > 0 Then

                        scrSize = Windows.Forms.Screen.GetWorkingArea(Me)

                        If IsNothing(form_mesa_cartao_botao_mapa) Then

                            form_mesa_cartao_botao_mapa = New frm_mesa_cartao_botao_mapa

                            form_mesa_cartao_botao_mapa.Owner = Me
                            form_mesa_cartao_botao_mapa.Visible = True
                            ' Placed 130 px from the right and 200 px from the bottom of the
                            ' working area, e.g. a 1366x728 area gives (1236, 528).
                            form_mesa_cartao_botao_mapa.Location = New Point(scrSize.Width - 130, scrSize.Height - 200)

                        Else

                            ' An existing window is reused; owner and visibility are set again
                            ' because CarregaMesaLancamento may have hidden it.
                            form_mesa_cartao_botao_mapa.Owner = Me
                            form_mesa_cartao_botao_mapa.Visible = True
                            form_mesa_cartao_botao_mapa.Location = New Point(scrSize.Width - 130, scrSize.Height - 200)

                        End If
                    End If
                End If
            End If

            ' Focus goes to the product code in counter mode, otherwise to the table field, even
            ' when the map button was not shown.
            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Balcao Then

                txtCodigoProduto.Focus()

            Else

                txtMesa.Focus()

            End If

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    Public Sub MinimizaFrom()

        Me.WindowState = FormWindowState.Minimized

    End Sub

    ''' <summary>
    ''' Shows a product picture only when the picture item is always visible and a path was given;
    ''' any exception is ignored without logging.
    ''' </summary>
    Public Sub CarregaImagemProdutoBalcao(ByVal imagemProduto As String)
        Try

            If lciPctImagemProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always And imagemProduto <> "" Then

                ' The old image is detached before it is disposed, so the picture box never paints
                ' a disposed image.
                Dim imgAnterior As Image = pctImagemProduto.Image

                pctImagemProduto.Image = Nothing

                If Not imgAnterior Is Nothing Then imgAnterior.Dispose()

                'Carrega a imagem do produto
                Dim arrImagem() As String

                arrImagem = Split(imagemProduto, "/")

                If arrImagem.Length > 0 Then

                    ' The last segment after "/" is the cache file name, e.g.
                    ' "produtos/12/cafe.png" gives "cafe.png"; paths that end in the same name
                    ' share one cached file.
                    Dim strNomeArquivo As String = arrImagem(arrImagem.Length - 1)

                    'Se a imagem não estiver no diretório temp, efetuamos a chamada api para download
                    If Not IO.File.Exists(Application.StartupPath & "\Temp\" & strNomeArquivo) Then

                        ' The file is downloaded into Temp only when it is missing, so later calls
                        ' for the same product read the local copy.
                        utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp &
                                     "/GwApiPdv/api/util/download/?arquivo=" & imagemProduto,
                                     Application.StartupPath & "\Temp\" & strNomeArquivo)

                    End If

                    If IO.File.Exists(Application.StartupPath & "\Temp\" & strNomeArquivo) Then

                        ' Image.FromFile keeps the file locked while the image lives, so a copy is
                        ' made and the file is released when Using ends.
                        Using imgArquivo As Image = Image.FromFile(Application.StartupPath & "\Temp\" & strNomeArquivo)
                            pctImagemProduto.Image = New Bitmap(imgArquivo)
                        End Using

                    End If

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the grouping dialog with its own permission; like the unlock routine, no NovaVenda
    ''' follows.
    ''' </summary>
    Public Sub Agrupar()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ModuloMesaCartaoAgrupamento) Then Exit Sub

            If IsNothing(form_agrupar_mesa_cartao) Then form_agrupar_mesa_cartao = New frm_agrupar_mesa_cartao

            form_agrupar_mesa_cartao.ShowDialog()

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    Public Sub AbreDetalhesDaVenda()
        Try
            If Not grdViewProdutos.RowCount > 0 Then Exit Sub

            ' Unlike the other dialogs, the summary form is disposed and created again on every
            ' call, so it starts with no earlier state.
            If Not IsNothing(form_resumo_venda) Then form_resumo_venda.Dispose()

            form_resumo_venda = New frm_resumo_venda

            form_resumo_venda.Opacity = 0

            form_resumo_venda.ShowDialog()

            ' The dialog reports what the user chose in Operacao; closing the bill or receiving is
            ' handed to the touch form, and any other value does nothing.
            Select Case form_resumo_venda.Operacao

                Case SetorTecladoDigitado.FECHAMENTO_CONTA_MESA
                    form_mesa_cartao_balcao_touch.AbreFechamentoConta()

                Case SetorTecladoDigitado.RECEBIMENTO_MESA_CARTAO
                    form_mesa_cartao_balcao_touch.RealizaRecebimento()

            End Select


        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Edits the note of the focused sold item, then reloads the list so the grid shows the saved
    ''' text.
    ''' </summary>
    Public Sub AlterarObservacaoProdutolancado()
        Try
            If Not grdViewProdutos.RowCount > 0 Then Exit Sub

            Dim rwSelecionado As DataRow = grdViewProdutos.GetFocusedDataRow

            If IsNothing(rwSelecionado) Then Exit Sub

            'Verifica se existe itens a ser finalizados ainda
            If Not vendasFuncoes.VerificaSeEstaPendenteDeFinalizacao(CDbl(rwSelecionado("id").ToString)) Then Exit Sub

            funcoesLocais.ObservacaoAbreTelaEdicao(CLng(rwSelecionado("codigo_produto").ToString),
                                                  CLng(rwSelecionado("id").ToString),
                                                  rwSelecionado("observacao_pedido").ToString)

            Call CarregaListagemProdutosVendidos(False)

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    'Metodo utilizado para abrir o formulario de transferencia da posicao da mesa, isto é, colocar o produto lançado na posicao 
    'correta de cada mesa
    Public Sub AbreTransferenciaPosicao(ByVal setor As SetorTransferenciaPosicaoEnum)
        Try

            ' Available only when table positions are enabled in the general settings; it reuses
            ' the table transfer permission.
            If Not configuracao.Geral.MesaPosicaoMesa Then Exit Sub

            'Metodo para verificar se existe uma venda aberta na tela, caso exista não será possível transferir:
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            'Metodo que verifica se o usuário tem acesso para realizar a transferencia:
            If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ModuloMesaCartaoTransferencia) Then Exit Sub

            If IsNothing(form_transferencia_posicao_mesa) Then form_transferencia_posicao_mesa = New frm_transferencia_posicao_mesa

            form_transferencia_posicao_mesa.ShowDialog()

            Call NovaVenda()

        Catch ex As Exception

            Call funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

End Class
