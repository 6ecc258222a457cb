' Routes button presses from on-screen keyboard forms into a text field of whichever screen is
' active, chosen by the SetorTecladoDigitado value held in _setorTeclado. A caller sets that
' sector (CarregaTecladoPanel does so through funcoesLocais.Teclado) and wires keyboard buttons to
' TecladoDigitado, which reads each button's Tag as the key, picks the target field for the sector
' and hands both to TratamentoGeralTeclado or to one of the dedicated handlers. Those handlers
' append, delete or clear text, and on a confirm key either move focus to the next field of the
' same screen or call that screen's action method. Target screens are reached through shared form
' variables, some of which this class creates on first use, while AbrirTecladoAlfaNumericoAvulso
' and AbrirTecladoNumericoAvulso float a keyboard next to a given field instead of embedding it.
' The XtraLayout import supplies the LayoutVisibility values used to skip hidden fields when
' choosing the next one.
Imports DevExpress.XtraLayout

Public Class cls_funcoes_teclado


    ''' <summary>
    ''' Current sector. Every Select Case dispatch in this class keys on it, so it must name the
    ''' screen and field meant to receive input before any button is handled; a sector with no
    ''' matching Case makes key presses do nothing.
    ''' </summary>
    Private _setorTeclado As SetorTecladoDigitado
    Private _setorFormulario As TorvaBex.SetorFormularioTeclado

    Public Property SetorFormulario() As TorvaBex.SetorFormularioTeclado
        Get
            Return _setorFormulario
        End Get
        Set(ByVal Value As TorvaBex.SetorFormularioTeclado)
            _setorFormulario = Value
        End Set
    End Property

    ''' <summary>
    ''' Public access to _setorTeclado. Changing it while a keyboard is on screen redirects the
    ''' following key presses to another field without touching the keyboard form itself.
    ''' </summary>
    Public Property SetorTeclado() As SetorTecladoDigitado
        Get
            Return _setorTeclado
        End Get
        Set(ByVal Value As SetorTecladoDigitado)
            _setorTeclado = Value
        End Set
    End Property

    ''' <summary>
    ''' Embeds a keyboard form inside pcTeclado and records setor as the current sector. The numeric
    ''' keyboard is used when tecladoNumerico is True, its default, otherwise
    ''' form_teclado_alfa_804_222. Each shared form is created only while it is Nothing, so repeated
    ''' calls reuse and re-parent the same instances instead of building new ones. Any exception
    ''' goes to funcoesLocais.GravaErroGeral and is not rethrown, so the caller gets no sign that
    ''' the panel was left without a keyboard.
    ''' </summary>
    Public Sub CarregaTecladoPanel(ByVal pcTeclado As DevExpress.XtraEditors.PanelControl, _
                                   ByVal setor As SetorTecladoDigitado, _
                                   Optional ByVal tecladoNumerico As Boolean = True)

        Try

            If tecladoNumerico Then


                ' Only the requested keyboard kind is created in this block; the other kind stays
                ' as it was until asked for.
                If IsNothing(form_teclado_numerico) Then
                    form_teclado_numerico = New frm_teclado_numerico
                End If

            Else

                If IsNothing(form_teclado_alfa_804_222) Then
                    form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
                End If


            End If


            ' The numeric keyboard is created here whatever tecladoNumerico says, because its
            ' BackColor is set further down in every case; the observation, product search and
            ' pizza forms are created too, so the handlers that later write into them find an
            ' instance.
            If IsNothing(form_teclado_numerico) Then
                form_teclado_numerico = New frm_teclado_numerico
            End If

            If IsNothing(form_observacao) Then
                form_observacao = New frm_observacao
            End If

            If IsNothing(form_procura_produtos) Then
                form_procura_produtos = New frm_pesquisa_produtos
            End If


            If IsNothing(form_pizza_lancamento_touch) Then
                form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            End If

            If IsNothing(form_pizza_montagem_touch) Then
                form_pizza_montagem_touch = New frm_pizza_montagem_touch
            End If

            ' The sector is stored on the shared funcoesLocais.Teclado instance rather than
            ' through Me, so it is that instance's TecladoDigitado that routes the coming key
            ' presses.
            funcoesLocais.Teclado.SetorTeclado = setor


            ' A Form has to have TopLevel set to False before it can be added to another control's
            ' Controls collection; WinForms raises an error when a top-level form is added as a
            ' child.
            If tecladoNumerico Then
                form_teclado_numerico.TopLevel = False
            Else
                form_teclado_alfa_804_222.TopLevel = False
            End If

            ' Only the numeric keyboard takes the panel's colour, even on calls that show the
            ' alphanumeric one.
            form_teclado_numerico.BackColor = pcTeclado.BackColor

            ' Removes whatever the panel held, such as a keyboard placed by an earlier call, so
            ' exactly one keyboard form sits in it afterwards.
            pcTeclado.Controls.Clear()

            If tecladoNumerico Then
                pcTeclado.Controls.Add(form_teclado_numerico)
                form_teclado_numerico.Show()
            Else
                pcTeclado.Controls.Add(form_teclado_alfa_804_222)
                form_teclado_alfa_804_222.Show()

            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub
    ''' <summary>
    ''' Click handler for keyboard buttons. The Tag of the pressed button is the key: a character to
    ''' insert, or one of the control tags SPACO, VOLTAR, &lt;&lt;, CONFIRMAR, ENTER, LIMPAR and
    ''' NOVO. For most sectors the method picks the target editor and calls TratamentoGeralTeclado
    ''' with three flags: whether one comma is allowed, whether only numeric tags are kept, and
    ''' whether the field is focused after a character is appended. The caller's focarCampo reaches
    ''' only the PESQUISA_CLIENTE_CRITERIO and VENDAS_PESQUISA branches; every other branch fixes
    ''' that flag itself.
    ''' </summary>
    Public Sub TecladoDigitado(ByVal sender As Object, Optional ByVal focarCampo As Boolean = True)
        Try


            ' Implicit conversion under late binding: if sender is not a SimpleButton the
            ' assignment throws, the catch logs it, and no key is applied.
            Dim btn As DevExpress.XtraEditors.SimpleButton = sender
            Dim cmp As DevExpress.XtraEditors.TextEdit


            ' These two forms are created on demand because the VENDAS_PESQUISA and
            ' FECHAMENTO_CAIXA branches read fields from them. Other target forms are used as they
            ' stand; if one is Nothing the resulting exception is logged by the catch and the key
            ' is lost.
            If IsNothing(form_touch_sub_prod_obs) Then
                form_touch_sub_prod_obs = New frm_touch_subgrupos_produtos_obs
            End If

            If IsNothing(form_fechamento_caixa) Then
                form_fechamento_caixa = New frm_fechamento_caixa
            End If

            ' Flag example: VISUALIZACAO_FOTO_CLIENTE passes aceitaVirgula False and
            ' aceitarSomenteNumeros True, so with the field at 12 the keys 3, comma and A leave it
            ' at 123, because the comma and the letter are emptied before being appended.
            Select Case _setorTeclado

                Case SetorTecladoDigitado.VISUALIZACAO_FOTO_CLIENTE

                    cmp = form_visualizacao_foto.txtComanda.txt

                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)


                Case SetorTecladoDigitado.RESTRICAO_FINAL
                    cmp = formRestricaoMes.txtFinal
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)

                Case SetorTecladoDigitado.RESTRICAO_INICIO
                    cmp = formRestricaoMes.txtInicio
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)
                ' Free-text sector: comma allowed, no numeric filter, and focarCampo False, so the
                ' field is not refocused after each appended character.
                Case SetorTecladoDigitado.NOTIFICACAO_APP_MENSAGEM
                    cmp = formNotificacaoApp.txtMensagem
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, False)

                ' Both formBloqueioProduto fields refuse commas but keep letters. The confirm
                ' branch of TratamentoGeralTeclado has no case for these two sectors, so ENTER
                ' changes nothing here.
                Case SetorTecladoDigitado.PRODUTO_BLOQUEIO_MOTIVO
                    cmp = formBloqueioProduto.txtMotivo
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, False)
                Case SetorTecladoDigitado.PRODUTO_BLOQUEIO_CODIGO
                    cmp = formBloqueioProduto.txtCodigo
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, False)

                ' The three form_transferencia_posicao_mesa fields are filled without refocusing.
                ' ENTER walks from txtMesa to txtPosicao to txtDestino, and on txtDestino runs
                ' TransferePosicao.
                Case SetorTecladoDigitado.TRANSFERENCIA_POSICAO_DESTINO

                    cmp = form_transferencia_posicao_mesa.txtDestino
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, False)

                Case SetorTecladoDigitado.TRANSFERENCIA_POSICAO_POSICAO

                    cmp = form_transferencia_posicao_mesa.txtPosicao
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, False)

                Case SetorTecladoDigitado.TRANSFERENCIA_POSICAO_MESA

                    cmp = form_transferencia_posicao_mesa.txtMesa
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, False)


                Case SetorTecladoDigitado.FECHAMENTO_CONTA_MESA_POSICAO

                    cmp = form_fechamento_conta.txtPosicao
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, False)

                ' Every key in this sector, digits included, only moves focus to
                ' form_recebimento.txtValor; the key itself is not written anywhere.
                Case SetorTecladoDigitado.RECEBIMENTO_LISTAGEM_FORMAS
                    form_recebimento.txtValor.Focus()

                ' Typed text goes into form_pizza_montagem_touch.txtProcura, while ENTER focuses
                ' the tvProdutos of form_pizza_lancamento_touch and hides
                ' form_teclado_touch_pesquisa_produto.
                Case SetorTecladoDigitado.PRODUTOS_MONTAGEM_PIZZA

                    cmp = form_pizza_montagem_touch.txtProcura
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, False)

                Case SetorTecladoDigitado.PRODUTOS_ADICIONAIS_LANCAMENTO

                    cmp = form_pizza_adicionais_touch.txtProcura
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, False)

                ' All twelve form_contador_moedas fields refuse commas but, with
                ' aceitarSomenteNumeros False, keep letters. ENTER moves through UM_CENTAVO,
                ' CINCO_CENTAVOS, DEZ_CENTAVOS, VINTE_CINCO_CENTAVOS, CINQUENTA_CENTAVOS, UM_REAL,
                ' DOIS_REAIS, CINCO_REAIS, DEZ_REAIS, VINTE_REAIS, CINQUENTA_REAIS and CEM_REAIS,
                ' then wraps back to UM_CENTAVO.
                Case SetorTecladoDigitado.CONTADOR_MOEDA_UM_CENTAVO
                    cmp = form_contador_moedas.txtUmCentavo.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_CINCO_CENTAVOS
                    cmp = form_contador_moedas.txtCincoCentavos.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_DEZ_CENTAVOS

                    cmp = form_contador_moedas.txtDezCentavos.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_VINTE_CINCO_CENTAVOS

                    cmp = form_contador_moedas.txtVinteCincoCentavos.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_CINQUENTA_CENTAVOS

                    cmp = form_contador_moedas.txtCinquentaCentavos.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_UM_REAL

                    cmp = form_contador_moedas.txtUmReal.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_DOIS_REAIS

                    cmp = form_contador_moedas.txtDoisReais.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_CINCO_REAIS

                    cmp = form_contador_moedas.txtCincoReais.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_DEZ_REAIS

                    cmp = form_contador_moedas.txtDezReais.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_VINTE_REAIS

                    cmp = form_contador_moedas.txtVinteReais.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_CINQUENTA_REAIS

                    cmp = form_contador_moedas.txtCinquentaReais.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.CONTADOR_MOEDA_CEM_REAIS

                    cmp = form_contador_moedas.txtCemReais.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                ' One of the two branches that pass the caller's focarCampo through; ENTER here
                ' runs PesquisaCliente.
                Case SetorTecladoDigitado.PESQUISA_CLIENTE_CRITERIO

                    cmp = form_pesquisa_cliente.txtCriterio.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, focarCampo)

                ' ENTER on this sector focuses btnMais and then calls
                ' FechaTeclaAlfaNumericoENumerico on the same form.
                Case SetorTecladoDigitado.VENDAS_PESQUISA

                    cmp = form_touch_sub_prod_obs.txtBtnPesquisa
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, focarCampo)

                ' TIPO_CADASTRO writes into gwTxtQuantidade, the same editor as QUANTIDADE; only
                ' the ENTER action differs, moving focus to gwTxtCpf.
                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_TIPO_CADASTRO

                    cmp = form_portaria_validacao.gwTxtQuantidade.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)


                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_QUANTIDADE

                    cmp = form_portaria_validacao.gwTxtQuantidade.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                ' In form_portaria_validacao, code, telephone, DDD, CPF and card keep numeric tags
                ' only, while name, e-mail and quantity take any key and one comma. ENTER moves
                ' CPF to DDD to telephone to name to e-mail to code to quantity, and quantity runs
                ' ValidaCartaoGerado(False); on the card field it runs
                ' ConsultaCartaoGeradoOuValidado.
                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_CODIGO_PRODUTO

                    cmp = form_portaria_validacao.gwTxtCodigo.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)

                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_EMAIL

                    cmp = form_portaria_validacao.gwTxtEmail.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_NOME

                    cmp = form_portaria_validacao.gwTxtNome.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_TELEFONE

                    cmp = form_portaria_validacao.gwTxtTelefone.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)

                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_DDD

                    cmp = form_portaria_validacao.gwTxtDdd.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)


                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_CPF

                    cmp = form_portaria_validacao.gwTxtCpf.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)

                Case SetorTecladoDigitado.PORTARIA_VALIDACAO_CARTAO

                    cmp = form_portaria_validacao.gwTxtCartao.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, True, True)

                ' The confirm branch for this sector is empty, so ENTER leaves the field and the
                ' screen as they are.
                Case SetorTecladoDigitado.CLIENTE_BLOQUEIA_CODIGO
                    cmp = form_cliente_bloqueio.gwTxtCodigo.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                ' In form_portaria_geracao only quantity and limit accept a comma. ENTER sends
                ' both gwTxtInicio and gwTxtFinal to gwTxtLimiteConsumo, the limit to gwTxtCodigo,
                ' the code to gwTxtQuantidade, and on the quantity runs GravaProduto.
                Case SetorTecladoDigitado.PORTARIA_GERACAO_QTD

                    cmp = form_portaria_geracao.gwTxtQuantidade.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.PORTARIA_GERACAO_CODIGO

                    cmp = form_portaria_geracao.gwTxtCodigo.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                Case SetorTecladoDigitado.PORTARIA_GERACAO_LIMITE

                    cmp = form_portaria_geracao.gwTxtLimiteConsumo.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.PORTARIA_GERACAO_FINAL

                    cmp = form_portaria_geracao.gwTxtFinal.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.PORTARIA_GERACAO_INICIO

                    cmp = form_portaria_geracao.gwTxtInicio.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                ' ENTER runs PesquisaCartao here and ProcuraCliente for CLUBE_IDENTIFICACAO.
                Case SetorTecladoDigitado.PESQUISA_CARTAO_CONSUMO_CRITERIO

                    cmp = form_consulta_consumo.gwTxtCriterio.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.CLUBE_IDENTIFICACAO

                    cmp = form_controle_clube.gwTxtIdentificacao.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                ' ENTER on MAPA_INICIO focuses gwTxtFinal; on MAPA_FINAL it runs GravaMapa.
                Case SetorTecladoDigitado.MAPA_FINAL

                    cmp = form_mapa_configuracao.gwTxtFinal.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.MAPA_INICIO

                    cmp = form_mapa_configuracao.gwTxtInicio.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                ' The quantity lives in a grid cell rather than an editor, so a throwaway TextEdit
                ' seeded with the focused row's qtdConsumo is edited by the general handler and
                ' its text written back. Example: a row at 2 and key 5 gives 25 in the cell and
                ' CalculaQtdInformada receives 25. ENTER leaves the text unchanged, moves focus to
                ' cboPagamento, and the same value is written back and recalculated.
                Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_PRODUTOS

                    ' With no rows, or no data row behind the focused handle, there is no cell to
                    ' edit and the key is dropped.
                    If Not form_pagamento_parcial.grdViewProdutos.RowCount > 0 Then Exit Sub
                    Dim dr As DataRow = form_pagamento_parcial.grdViewProdutos.GetFocusedDataRow

                    If IsNothing(dr) Then Exit Sub

                    cmp = New DevExpress.XtraEditors.TextEdit

                    cmp.Text = dr("qtdConsumo").ToString

                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)


                    form_pagamento_parcial.grdViewProdutos.SetRowCellValue(form_pagamento_parcial.grdViewProdutos.FocusedRowHandle, "qtdConsumo", cmp.Text)

                    form_pagamento_parcial.CalculaQtdInformada(cmp.Text)

                ' ENTER on the value runs GravaFormaPagamento, on the name focuses the products
                ' grid, and on the mesa runs CarregaMesaCartao.
                Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_VALOR

                    cmp = form_pagamento_parcial.gwTxtValor.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_NOME
                    cmp = form_pagamento_parcial.gwTxtNome.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_MESA

                    cmp = form_pagamento_parcial.gwTxtMesa.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, True, True)

                ' ENTER here runs GravaCartao(False). For the grouping and ungrouping sectors
                ' below, ENTER either runs the operation or adds the typed card to the list,
                ' depending on the grid row count and the field text.
                Case SetorTecladoDigitado.BLOQUEIO_CARTAO

                    cmp = form_bloquear_cartao.gwTxtCartao.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.DESAGRUPAMENTO_CARTAO

                    cmp = form_desagrupar_mesa_cartao.gwTxtMesaCartao.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.RECEBIMENTO_MESA_CARTAO

                    cmp = form_recebimento.txtMesa
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.AGRUPAMENTO_CARTAO

                    cmp = form_agrupar_mesa_cartao.gwtxtMesaSalao.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                ' The six form_teclado_lancamento fields share a confirm chain in
                ' TratamentoGeralTeclado that skips fields whose layout item is not shown and ends
                ' in ValidaLancamento.
                Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_CODIGO_ATENDENTE

                    cmp = form_teclado_lancamento.txtCodigoAtendente
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_POSICAO

                    cmp = form_teclado_lancamento.txtPosicao
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_MESA

                    cmp = form_teclado_lancamento.txtMesa
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_CARTAO

                    cmp = form_teclado_lancamento.txtCartao
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_SENHA

                    cmp = form_teclado_lancamento.txtSenha
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_CODIGO

                    cmp = form_teclado_lancamento.txtCodigo
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                ' The value field accepts one comma and the code does not. ENTER on the value
                ' focuses txtCodigoNew; on the code it runs GravaRepique.
                Case SetorTecladoDigitado.REPIQUE_VALOR

                    cmp = form_controle_repique.txtValorNew.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                Case SetorTecladoDigitado.REPIQUE_CODIGO

                    cmp = form_controle_repique.txtCodigoNew.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                ' ENTER runs ConfirmaDesbloqueio here; for the transfer sectors it runs
                ' CarregaProdutosOrigem(True) on the origin and ConfirmaTransferencia(True, True)
                ' on the destination.
                Case SetorTecladoDigitado.DESBLOQUEIO_LANCAMENTO_MESA

                    cmp = form_desbloqueio_lancamento.gwTxtMesa.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.TRANSFERENCIA_DESTINO

                    cmp = form_transferencia.gwTxtDestino.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.TRANSFERENCIA_ORIGEM

                    cmp = form_transferencia.gwTxtOrigem.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                ' The form_fechamento_conta fields refuse commas. Their ENTER order depends on
                ' which layout items are shown and ends in FechaConta(True).
                Case SetorTecladoDigitado.FECHAMENTO_CONTA_QTD_PESSOAS

                    cmp = form_fechamento_conta.txtQtdPessoas
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.FECHAMENTO_CONTA_CODIGO_ATENDENTE

                    cmp = form_fechamento_conta.txtCodigoAtendente
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                Case SetorTecladoDigitado.FECHAMENTO_CONTA_MESA

                    cmp = form_fechamento_conta.txtMesa
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)

                ' The target here is a combo editor. TratamentoGeralTeclado takes campo as Object
                ' and uses late binding, so any control exposing Text, Focus and SelectionStart
                ' works as a target.
                Case SetorTecladoDigitado.FAVORITO_CARDAPIO

                    cmp = form_cardapio_favorito.cboTitulos.cbo
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                Case SetorTecladoDigitado.SMS_CONTROLE_SENHA

                    cmp = form_sms_controle_senha_balcao.txtSenhaNew.txt
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                ' Only txtNome accepts a comma among these three form_recebimento fields;
                ' txtCelular and txtDdd have no confirm action.
                Case SetorTecladoDigitado.RECEBIMENTO_NOME

                    cmp = form_recebimento.txtNome
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.RECEBIMENTO_CELULAR

                    cmp = form_recebimento.txtCelular
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                Case SetorTecladoDigitado.RECEBIMENTO_DDD

                    cmp = form_recebimento.txtDdd
                    Me.TratamentoGeralTeclado(cmp, False, btn.Tag, False, True)


                ' Both fields accept one comma. ENTER on the troco field runs
                ' RealizaFechamentoCaixa; on the value it runs GravaLancamento.
                Case SetorTecladoDigitado.FECHAMENTO_CAIXA_TROCO

                    cmp = form_fechamento_caixa.txtTrocoNew.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.FECHAMENTO_CAIXA_VALOR

                    cmp = form_fechamento_caixa.txtValorNew.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)


                ' Only the control tags VOLTAR, <<, CONFIRMAR and ENTER and numeric tags reach the
                ' field; SPACO, LIMPAR, NOVO and letters are dropped before the general handler.
                ' Both branches make the same call, so this filter is the whole difference from a
                ' plain branch.
                Case SetorTecladoDigitado.MENU_FISCAL_INICIO_NFCE

                    If btn.Tag = "VOLTAR" Or btn.Tag = "<<" Or btn.Tag = "CONFIRMAR" Or btn.Tag = "ENTER" Then
                        cmp = form_menu_fiscal.txtInicial.txt
                        Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                    Else

                        If IsNumeric(btn.Tag) Then
                            cmp = form_menu_fiscal.txtInicial.txt
                            Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                        End If

                    End If

                Case SetorTecladoDigitado.MENU_FISCAL_FINAL_NFCE


                    If btn.Tag = "VOLTAR" Or btn.Tag = "<<" Or btn.Tag = "CONFIRMAR" Or btn.Tag = "ENTER" Then
                        cmp = form_menu_fiscal.txtFinal.txt
                        Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                    Else
                        If IsNumeric(btn.Tag) Then
                            cmp = form_menu_fiscal.txtFinal.txt
                            Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                        End If

                    End If

                ' Free text. ENTER on this field runs NFCeInutilizacao, the end of the chain
                ' txtSerie to txtInicial to txtFinal to txtMotivo.
                Case SetorTecladoDigitado.MENU_FISCAL_MOTIVO_NFCE
                    cmp = form_menu_fiscal.txtMotivo.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.MENU_FISCAL_SERIE_NFCE

                    If btn.Tag = "VOLTAR" Or btn.Tag = "<<" Or btn.Tag = "CONFIRMAR" Or btn.Tag = "ENTER" Then
                        cmp = form_menu_fiscal.txtSerie.txt
                        Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                    Else

                        If IsNumeric(btn.Tag) Then
                            cmp = form_menu_fiscal.txtSerie.txt
                            Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                        End If

                    End If


                ' These two sectors have empty branches, so every key is ignored while either is
                ' current.
                Case SetorTecladoDigitado.MENU_FISCAL_REDUCAO_INICIAL


                Case SetorTecladoDigitado.MENU_FISCAL_REDUCAO_FINAL

                ' ENTER runs Gravar for the cancellation reason and GravaHistorico for
                ' PENDURA_ACERTO_MOTIVO.
                Case SetorTecladoDigitado.CANCELAMENTO_MOTIVO
                    cmp = form_motivo_cancelamento.txtMotivo
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                Case SetorTecladoDigitado.PENDURA_ACERTO_MOTIVO
                    cmp = form_pendura_acerto_debito.txtMotivoNew.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                ' Non-numeric tags other than the comma and the back and confirm tags become an
                ' empty string, so SPACO, LIMPAR, NOVO or a letter reach the general handler's
                ' Case Else and append nothing. Example: with the field at 15, LIMPAR arrives as
                ' an empty tag and the field stays 15. ENTER then focuses txtMotivoNew.
                Case SetorTecladoDigitado.PENDURA_ACERTO_VALOR
                    cmp = form_pendura_acerto_debito.txtValorNew.txt
                    Dim valorTecla As String = btn.Tag

                    If Not IsNumeric(btn.Tag) Then
                        If btn.Tag = "," Or btn.Tag = "VOLTAR" Or btn.Tag = "<<" Or btn.Tag = "CONFIRMAR" Or btn.Tag = "ENTER" Then

                        Else

                            valorTecla = ""
                        End If
                    End If
                    Me.TratamentoGeralTeclado(cmp, True, valorTecla, False, True)
                ' Same tag filter as PENDURA_ACERTO_VALOR; ENTER on this field runs
                ' GravaPagamentoRetirada.
                Case SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_VALOR
                    cmp = form_controle_pagamento_retirada.txtValor.txt
                    Dim valorTecla As String = btn.Tag

                    If Not IsNumeric(btn.Tag) Then
                        If btn.Tag = "," Or btn.Tag = "VOLTAR" Or btn.Tag = "<<" Or btn.Tag = "CONFIRMAR" Or btn.Tag = "ENTER" Then

                        Else

                            valorTecla = ""
                        End If
                    End If

                    Me.TratamentoGeralTeclado(cmp, True, valorTecla, False, True)
                ' These two sectors take no typing: only a confirm tag acts, the option moving
                ' focus to txtValor and the payment method to cboOperacao. ENTER on the motivo
                ' field focuses cboFormaPagamento.
                Case SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_OPCAO
                    If btn.Tag = "CONFIRMAR" Or btn.Tag = "ENTER" Then
                        form_controle_pagamento_retirada.txtValor.Focus()
                    End If
                Case SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_FORMA_PAGAMENTO
                    If btn.Tag = "CONFIRMAR" Or btn.Tag = "ENTER" Then
                        form_controle_pagamento_retirada.cboOperacao.Focus()
                    End If
                Case SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_MOTIVO
                    cmp = form_controle_pagamento_retirada.txtMotivo.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)
                ' One comma allowed; ENTER runs GravaTroco.
                Case SetorTecladoDigitado.CONTROLE_TROCO_EXTRA
                    cmp = form_controle_troco.txtValorNew.txt
                    Me.TratamentoGeralTeclado(cmp, True, btn.Tag, False, True)

                ' The remaining sectors go to handlers of their own that choose the target field
                ' and recognise a narrower set of tags, bypassing TratamentoGeralTeclado and its
                ' flags.
                Case SetorTecladoDigitado.CONTROLE_ESPERA_TITULO

                    TratamentoTecladoControleEspera(btn.Tag)


                ' Five form_recebimento fields share TratamentoTecladoRecebimentoValor, which
                ' picks the field from the sector again.
                Case SetorTecladoDigitado.RECEBIMENTO_VALOR, SetorTecladoDigitado.RECEBIMENTO_IDENTIFICACAO, _
                    SetorTecladoDigitado.RECEBIMENTO_NUMERO_PEDIDO, SetorTecladoDigitado.RECEBIMENTO_CPF, SetorTecladoDigitado.RECEBIMENTO_NUMERO_PESSOAS

                    TratamentoTecladoRecebimentoValor(btn.Tag)

                Case SetorTecladoDigitado.ABERTURA_CAIXA_TROCO

                    TratamentoTecladoAberturaCaixa(btn.Tag)

                Case SetorTecladoDigitado.OBSERVACAO_PRODUTO

                    TratamentoTecladoObsrvacao(btn.Tag)

                Case SetorTecladoDigitado.PROCURA_PRODUTOS

                    TratamentoTecladoProcuraProdutos(btn.Tag)

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub


    ''' <summary>
    ''' Applies one key to campo, an editor reached by late binding. SPACO appends a space, VOLTAR
    ''' or &lt;&lt; deletes the last character, LIMPAR and NOVO empty the field, and CONFIRMAR or
    ''' ENTER run the sector's next step. Any other tag is a character, filtered by the flags and
    ''' then appended. The flags act only on that last path, so SPACO adds a space even where
    ''' aceitarSomenteNumeros is True. Exceptions are logged with True as the second argument of
    ''' GravaErroGeral.
    ''' </summary>
    Private Sub TratamentoGeralTeclado(ByVal campo As Object, ByVal aceitaVirgula As Boolean, ByVal valorDigitado As String, _
                                       Optional ByVal aceitarSomenteNumeros As Boolean = False, Optional ByVal focarCampo As Boolean = True)

        Try

            Select Case valorDigitado

                Case "SPACO"

                    campo.Text = campo.Text + " "


                Case "VOLTAR", "<<"

                    ' Mid with length Len-1 keeps all but the last character, so 123 becomes 12;
                    ' the empty check keeps Mid from receiving a length of -1, which it rejects
                    ' with an exception.
                    If campo.Text <> "" Then
                        campo.Text = Mid(campo.Text, 1, Len(campo.Text) - 1)
                        campo.Focus()

                        ' The caret goes to the end so following keys continue after the remaining
                        ' text; skipped when the field has just become empty.
                        If campo.Text <> "" Then _
                        campo.SelectionStart = Len(campo.Text)
                    End If

                    ' Focus is set again here so the field also gets focus when it was already
                    ' empty and the block above was skipped.
                    campo.Focus()

                Case "CONFIRMAR", "ENTER"


                    ' Confirm actions by sector: either focus the next field of the same screen or
                    ' run the screen's action. Sectors without a case here do nothing on confirm.
                    Select Case _setorTeclado

                        Case SetorTecladoDigitado.VISUALIZACAO_FOTO_CLIENTE

                            form_visualizacao_foto.Consultar()


                        Case SetorTecladoDigitado.RESTRICAO_INICIO

                            formRestricaoMes.txtFinal.Focus()

                        Case SetorTecladoDigitado.RESTRICAO_FINAL

                            formRestricaoMes.Gravar()

                        Case SetorTecladoDigitado.NOTIFICACAO_APP_MENSAGEM

                            formNotificacaoApp.Gravar()


                        Case SetorTecladoDigitado.TRANSFERENCIA_POSICAO_DESTINO

                            form_transferencia_posicao_mesa.TransferePosicao()

                        Case SetorTecladoDigitado.TRANSFERENCIA_POSICAO_POSICAO

                            form_transferencia_posicao_mesa.txtDestino.Focus()

                        Case SetorTecladoDigitado.TRANSFERENCIA_POSICAO_MESA

                            form_transferencia_posicao_mesa.txtPosicao.Focus()

                        ' A numeric position closes the bill for that position; anything else, an
                        ' empty field included, sends focus to chkTodasPosicoes.
                        Case SetorTecladoDigitado.FECHAMENTO_CONTA_MESA_POSICAO

                            If IsNumeric(form_fechamento_conta.txtPosicao.Text) Then
                                form_fechamento_conta.FechaConta(True)
                            Else
                                form_fechamento_conta.chkTodasPosicoes.Focus()

                            End If


                        Case SetorTecladoDigitado.RECEBIMENTO_LISTAGEM_FORMAS
                            form_recebimento.txtValor.Focus()

                        Case SetorTecladoDigitado.PRODUTOS_MONTAGEM_PIZZA

                            form_pizza_lancamento_touch.tvProdutos.Focus()

                            form_teclado_touch_pesquisa_produto.Hide()

                        Case SetorTecladoDigitado.PRODUTOS_ADICIONAIS_LANCAMENTO

                            form_pizza_adicionais_touch.tcProdutos.Focus()

                            form_teclado_touch_pesquisa_produto.Hide()

                        ' form_contador_moedas fields chain in increasing order and wrap from
                        ' CEM_REAIS back to UM_CENTAVO.
                        Case SetorTecladoDigitado.CONTADOR_MOEDA_CEM_REAIS

                            form_contador_moedas.txtUmCentavo.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_CINQUENTA_REAIS

                            form_contador_moedas.txtCemReais.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_VINTE_REAIS

                            form_contador_moedas.txtCinquentaReais.Focus()


                        Case SetorTecladoDigitado.CONTADOR_MOEDA_DEZ_REAIS

                            form_contador_moedas.txtVinteReais.Focus()


                        Case SetorTecladoDigitado.CONTADOR_MOEDA_CINCO_REAIS

                            form_contador_moedas.txtDezReais.Focus()


                        Case SetorTecladoDigitado.CONTADOR_MOEDA_DOIS_REAIS

                            form_contador_moedas.txtCincoReais.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_UM_REAL

                            form_contador_moedas.txtDoisReais.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_CINQUENTA_CENTAVOS

                            form_contador_moedas.txtUmReal.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_VINTE_CINCO_CENTAVOS

                            form_contador_moedas.txtCinquentaCentavos.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_DEZ_CENTAVOS

                            form_contador_moedas.txtVinteCincoCentavos.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_CINCO_CENTAVOS

                            form_contador_moedas.txtDezCentavos.Focus()

                        Case SetorTecladoDigitado.CONTADOR_MOEDA_UM_CENTAVO

                            form_contador_moedas.txtCincoCentavos.Focus()

                        Case SetorTecladoDigitado.PESQUISA_CLIENTE_CRITERIO

                            form_pesquisa_cliente.PesquisaCliente()

                        Case SetorTecladoDigitado.VENDAS_PESQUISA

                            form_touch_sub_prod_obs.btnMais.Focus()
                            form_touch_sub_prod_obs.FechaTeclaAlfaNumericoENumerico()

                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_TIPO_CADASTRO

                            form_portaria_validacao.gwTxtCpf.Focus()

                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_QUANTIDADE

                            form_portaria_validacao.ValidaCartaoGerado(False)

                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_CODIGO_PRODUTO

                            form_portaria_validacao.gwTxtQuantidade.Focus()

                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_EMAIL

                            form_portaria_validacao.gwTxtCodigo.Focus()

                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_NOME

                            form_portaria_validacao.gwTxtEmail.Focus()
                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_TELEFONE

                            form_portaria_validacao.gwTxtNome.Focus()
                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_DDD

                            form_portaria_validacao.gwTxtTelefone.Focus()

                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_CPF

                            form_portaria_validacao.gwTxtDdd.Focus()


                        Case SetorTecladoDigitado.PORTARIA_VALIDACAO_CARTAO

                            form_portaria_validacao.ConsultaCartaoGeradoOuValidado()

                        Case SetorTecladoDigitado.CLIENTE_BLOQUEIA_CODIGO


                        Case SetorTecladoDigitado.PORTARIA_GERACAO_QTD

                            form_portaria_geracao.GravaProduto()

                        Case SetorTecladoDigitado.PORTARIA_GERACAO_CODIGO

                            form_portaria_geracao.gwTxtQuantidade.Focus()

                        Case SetorTecladoDigitado.PORTARIA_GERACAO_LIMITE


                            form_portaria_geracao.gwTxtCodigo.Focus()
                        Case SetorTecladoDigitado.PORTARIA_GERACAO_FINAL

                            form_portaria_geracao.gwTxtLimiteConsumo.Focus()


                        Case SetorTecladoDigitado.PORTARIA_GERACAO_INICIO

                            form_portaria_geracao.gwTxtLimiteConsumo.Focus()


                        Case SetorTecladoDigitado.PESQUISA_CARTAO_CONSUMO_CRITERIO

                            form_consulta_consumo.PesquisaCartao()

                        Case SetorTecladoDigitado.CLUBE_IDENTIFICACAO

                            form_controle_clube.ProcuraCliente()

                        Case SetorTecladoDigitado.MAPA_FINAL

                            form_mapa_configuracao.GravaMapa()

                        Case SetorTecladoDigitado.MAPA_INICIO

                            form_mapa_configuracao.gwTxtFinal.Focus()


                        Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_PRODUTOS

                            form_pagamento_parcial.cboPagamento.Focus()

                        Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_VALOR

                            form_pagamento_parcial.GravaFormaPagamento()

                        Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_NOME

                            form_pagamento_parcial.grdViewProdutos.Focus()

                        Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_MESA

                            form_pagamento_parcial.CarregaMesaCartao()

                        Case SetorTecladoDigitado.BLOQUEIO_CARTAO

                            form_bloquear_cartao.GravaCartao(False)

                        Case SetorTecladoDigitado.DESAGRUPAMENTO_CARTAO

                            ' With more than one row listed and the field empty, ENTER runs
                            ' DesagruparCartoes; otherwise, for instance with a card number typed,
                            ' it adds that entry to the list. Both operands of And are evaluated.
                            If form_desagrupar_mesa_cartao.grdViewDesagrupar.RowCount > 1 And form_desagrupar_mesa_cartao.gwTxtMesaCartao.txt.Text = "" Then

                                form_desagrupar_mesa_cartao.DesagruparCartoes()

                            Else

                                form_desagrupar_mesa_cartao.AdicionaCartoesNaLista()
                            End If

                        Case SetorTecladoDigitado.AGRUPAMENTO_CARTAO


                            ' Same rule as ungrouping: more than one row and an empty field runs
                            ' AgruparCartaoMesa, anything else adds the typed entry.
                            If form_agrupar_mesa_cartao.grdViewAgrupar.RowCount > 1 And form_agrupar_mesa_cartao.gwtxtMesaSalao.txt.Text = "" Then

                                form_agrupar_mesa_cartao.AgruparCartaoMesa()

                            Else

                                form_agrupar_mesa_cartao.AdicionarCartaoNaLista()

                            End If


                        Case SetorTecladoDigitado.RECEBIMENTO_MESA_CARTAO

                            form_recebimento.CarregaMesaCartaoBaixa()

                        Case SetorTecladoDigitado.ABERTURA_CAIXA_TROCO

                            form_agrupar_mesa_cartao.AdicionarCartaoNaLista()

                        Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_CODIGO_ATENDENTE

                            form_teclado_lancamento.ValidaLancamento()


                        Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_POSICAO

                            ' When alterarPosicaoMesaCartao is set, confirming the position
                            ' validates at once without asking for the attendant code.
                            If form_teclado_lancamento.alterarPosicaoMesaCartao Then

                                form_teclado_lancamento.ValidaLancamento()

                            Else
                                ' Only LayoutVisibility.Always counts as shown; any other
                                ' visibility is treated as hidden and skipped.
                                If form_teclado_lancamento.lciCodigoAtendente.Visibility = Utils.LayoutVisibility.Always Then

                                    form_teclado_lancamento.txtCodigoAtendente.Focus()

                                Else

                                    form_teclado_lancamento.ValidaLancamento()

                                End If

                            End If

                        ' Each launch field moves to the first later field whose layout item is
                        ' shown, in the order txtPosicao, txtCodigoAtendente, and validates when
                        ' none is.
                        Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_MESA

                            If form_teclado_lancamento.lciPosicao.Visibility = Utils.LayoutVisibility.Always Then

                                form_teclado_lancamento.txtPosicao.Focus()

                            Else

                                If form_teclado_lancamento.lciCodigoAtendente.Visibility = Utils.LayoutVisibility.Always Then

                                    form_teclado_lancamento.txtCodigoAtendente.Focus()

                                Else

                                    form_teclado_lancamento.ValidaLancamento()

                                End If


                            End If


                        Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_CARTAO

                            If form_teclado_lancamento.lciMesa.Visibility = Utils.LayoutVisibility.Always Then

                                form_teclado_lancamento.txtMesa.Focus()

                            Else

                                If form_teclado_lancamento.lciCodigoAtendente.Visibility = Utils.LayoutVisibility.Always Then

                                    form_teclado_lancamento.txtCodigoAtendente.Focus()

                                Else

                                    form_teclado_lancamento.ValidaLancamento()

                                End If


                            End If

                        ' txtSenha looks ahead in the order txtCartao, txtMesa,
                        ' txtCodigoAtendente. Example: with lciCartao hidden and lciMesa shown,
                        ' ENTER on the senha focuses txtMesa; with all three hidden it calls
                        ' ValidaLancamento.
                        Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_SENHA

                            If form_teclado_lancamento.lciCartao.Visibility = Utils.LayoutVisibility.Always Then

                                form_teclado_lancamento.txtCartao.Focus()

                            Else

                                If form_teclado_lancamento.lciMesa.Visibility = Utils.LayoutVisibility.Always Then

                                    form_teclado_lancamento.txtMesa.Focus()

                                Else

                                    If form_teclado_lancamento.lciCodigoAtendente.Visibility = Utils.LayoutVisibility.Always Then

                                        form_teclado_lancamento.txtCodigoAtendente.Focus()

                                    Else

                                        form_teclado_lancamento.ValidaLancamento()

                                    End If


                                End If

                            End If


                        ' The code field always moves to txtSenha, the start of the
                        ' visibility-driven chain.
                        Case SetorTecladoDigitado.MESA_CARTAO_TOUCH_CODIGO

                            form_teclado_lancamento.txtSenha.Focus()

                        Case SetorTecladoDigitado.REPIQUE_VALOR

                            form_controle_repique.txtCodigoNew.Focus()

                        Case SetorTecladoDigitado.REPIQUE_CODIGO

                            form_controle_repique.GravaRepique()

                        Case SetorTecladoDigitado.DESBLOQUEIO_LANCAMENTO_MESA

                            form_desbloqueio_lancamento.ConfirmaDesbloqueio()

                        Case SetorTecladoDigitado.TRANSFERENCIA_DESTINO

                            form_transferencia.ConfirmaTransferencia(True, True)

                        Case SetorTecladoDigitado.TRANSFERENCIA_ORIGEM

                            form_transferencia.CarregaProdutosOrigem(True)


                        Case SetorTecladoDigitado.FECHAMENTO_CONTA_MESA

                            ' When lciPosicao is not shown, CarregaQtdPessoasAtendente runs before
                            ' txtQtdPessoas takes focus.
                            If form_fechamento_conta.lciPosicao.Visibility = Utils.LayoutVisibility.Always Then

                                form_fechamento_conta.txtPosicao.Focus()

                            Else
                                form_fechamento_conta.CarregaQtdPessoasAtendente()
                                form_fechamento_conta.txtQtdPessoas.Focus()

                            End If

                        Case SetorTecladoDigitado.FECHAMENTO_CONTA_QTD_PESSOAS

                            ' The people count goes to the attendant code only when that item is
                            ' shown; otherwise it closes the bill directly.
                            If form_fechamento_conta.lciCodigoAtendente.Visibility = Utils.LayoutVisibility.Always Then

                                form_fechamento_conta.txtCodigoAtendente.Focus()

                            Else

                                form_fechamento_conta.FechaConta(True)

                            End If

                        Case SetorTecladoDigitado.FECHAMENTO_CONTA_CODIGO_ATENDENTE

                            form_fechamento_conta.FechaConta(True)


                        Case SetorTecladoDigitado.SMS_CONTROLE_SENHA

                            form_sms_controle_senha_balcao.ConsultaSenha()


                        Case SetorTecladoDigitado.RECEBIMENTO_NOME

                            ' The local alphanumeric keyboard of form_recebimento is closed before
                            ' focus moves to txtCelular.
                            form_recebimento.form_teclado_alfa_local.Fechar()


                            form_recebimento.txtCelular.Focus()

                        Case SetorTecladoDigitado.FECHAMENTO_CAIXA_TROCO

                            form_fechamento_caixa.RealizaFechamentoCaixa()

                        Case SetorTecladoDigitado.FECHAMENTO_CAIXA_VALOR

                            form_fechamento_caixa.GravaLancamento()

                        ' form_menu_fiscal chain: txtSerie to txtInicial to txtFinal to txtMotivo,
                        ' and the motivo runs NFCeInutilizacao.
                        Case SetorTecladoDigitado.MENU_FISCAL_SERIE_NFCE

                            form_menu_fiscal.txtInicial.Focus()


                        Case SetorTecladoDigitado.MENU_FISCAL_INICIO_NFCE

                            form_menu_fiscal.txtFinal.Focus()


                        Case SetorTecladoDigitado.MENU_FISCAL_FINAL_NFCE

                            form_menu_fiscal.txtMotivo.Focus()


                        Case SetorTecladoDigitado.MENU_FISCAL_MOTIVO_NFCE

                            form_menu_fiscal.NFCeInutilizacao()

                        Case SetorTecladoDigitado.CANCELAMENTO_MOTIVO

                            form_motivo_cancelamento.Gravar()
                        Case SetorTecladoDigitado.PENDURA_ACERTO_MOTIVO

                            form_pendura_acerto_debito.GravaHistorico()
                        Case SetorTecladoDigitado.PENDURA_ACERTO_VALOR

                            form_pendura_acerto_debito.txtMotivoNew.Focus()
                        Case SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_VALOR

                            form_controle_pagamento_retirada.GravaPagamentoRetirada()
                        Case SetorTecladoDigitado.CONTROLE_PAGAMENTO_RETIRADA_MOTIVO

                            form_controle_pagamento_retirada.cboFormaPagamento.Focus()
                        Case SetorTecladoDigitado.CONTROLE_TROCO_EXTRA

                            form_controle_troco.GravaTroco()

                    End Select


                ' LIMPAR and NOVO behave the same here: the field is emptied and focused.
                Case "LIMPAR"
                    campo.Text = ""
                    campo.Focus()

                Case "NOVO"
                    campo.Text = ""
                    campo.Focus()


                ' Character path. Example with aceitaVirgula True and the field at 12,5: a comma
                ' finds one already present and is dropped, while 7 gives 12,57.
                Case Else

                    If valorDigitado = "," And aceitaVirgula = True Then
                        If InStr(campo.Text, ",") > 0 Then
                            valorDigitado = ""
                        End If
                    End If

                    ' When commas are refused and the field holds exactly one comma, every
                    ' character key is dropped until the field is cleared or backspaced.
                    If campo.Text = "," And aceitaVirgula = False Then
                        valorDigitado = ""
                    End If

                    If valorDigitado = "," And aceitaVirgula = False Then
                        valorDigitado = ""
                    End If

                    ' IsNumeric tests the tag itself, so a digit passes and a letter becomes
                    ' empty.
                    If aceitarSomenteNumeros Then
                        If Not IsNumeric(valorDigitado) Then
                            valorDigitado = ""
                        End If

                    End If

                    ' Appending an empty string leaves the text unchanged, which is how every
                    ' rejected key is discarded.
                    campo.Text = campo.Text + valorDigitado

                    If focarCampo Then
                        campo.Focus()
                    End If

                    ' The caret moves to the end only when something was appended.
                    If valorDigitado <> "" Then _
                    campo.SelectionStart = Len(campo.Text)

            End Select


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Key handler for form_controle_espera.txtTituloNew, the one target TecladoDigitado sends
    ''' here. Unlike TratamentoGeralTeclado it neither refocuses the field nor moves the caret after
    ''' appending or deleting, and a confirm tag runs GravacaoGeral. Exceptions are logged, not
    ''' rethrown.
    ''' </summary>
    Private Sub TratamentoTecladoControleEspera(ByVal valorTeclado As String)

        Try


            ' Placeholder editor, replaced by the real field in the Select below when the sector
            ' is CONTROLE_ESPERA_TITULO.
            Dim txt As DevExpress.XtraEditors.TextEdit = New DevExpress.XtraEditors.TextEdit


            ' Always True in this method, so a comma is appended only while none is present yet.
            Dim somenteVirgula As Boolean = True

            Select Case _setorTeclado

                Case SetorTecladoDigitado.CONTROLE_ESPERA_TITULO

                    txt = form_controle_espera.txtTituloNew.txt

            End Select

            Select Case valorTeclado

                Case "SPACO"

                    txt.Text = txt.Text & " "


                ' The empty check keeps Mid from being called with a length of -1.
                Case "VOLTAR", "<<"

                    If txt.Text <> "" Then _
                    txt.Text = Mid(txt.Text, 1, Len(txt.Text) - 1)

                Case "CONFIRMAR", "ENTER"

                    Select Case _setorTeclado

                        Case SetorTecladoDigitado.CONTROLE_ESPERA_TITULO

                            form_controle_espera.GravacaoGeral()

                    End Select


                Case "LIMPAR"
                    txt.Text = ""
                    txt.Focus()

                Case "NOVO"
                    txt.Text = ""
                    txt.Focus()


                Case Else

                    If valorTeclado = "," And somenteVirgula = True Then
                        If InStr(txt.Text, ",") > 0 Then
                            valorTeclado = ""
                        End If
                    End If

                    If valorTeclado = "," And somenteVirgula = False Then
                        valorTeclado = ""
                    End If


                    txt.Text = txt.Text & valorTeclado

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' Key handler for the form_recebimento fields txtValor, txtCpf, txtIdentificacao,
    ''' txtNumeroPedido and txtNumeroPessoas. Only VOLTAR, CONFIRMAR, LIMPAR and NOVO are treated as
    ''' commands; every other tag goes through the comma rule and is appended as it stands, and no
    ''' field is refocused after typing.
    ''' </summary>
    Private Sub TratamentoTecladoRecebimentoValor(ByVal valorTeclado As String)

        Try


            Dim txt As DevExpress.XtraEditors.TextEdit = New DevExpress.XtraEditors.TextEdit

            ' Only RECEBIMENTO_VALOR keeps this True and accepts one comma; the other four sectors
            ' set it False so commas are stripped. Example: txtValor at 10 then comma then 5 gives
            ' 10,5, while txtCpf at 123 plus a comma stays 123.
            Dim somenteVirgula As Boolean = True

            Select Case _setorTeclado

                Case SetorTecladoDigitado.RECEBIMENTO_VALOR

                    txt = form_recebimento.txtValor

                Case SetorTecladoDigitado.RECEBIMENTO_CPF

                    txt = form_recebimento.txtCpf
                    somenteVirgula = False

                Case SetorTecladoDigitado.RECEBIMENTO_IDENTIFICACAO

                    txt = form_recebimento.txtIdentificacao
                    somenteVirgula = False
                Case SetorTecladoDigitado.RECEBIMENTO_NUMERO_PEDIDO

                    txt = form_recebimento.txtNumeroPedido
                    somenteVirgula = False

                Case SetorTecladoDigitado.RECEBIMENTO_NUMERO_PESSOAS

                    txt = form_recebimento.txtNumeroPessoas
                    somenteVirgula = False


            End Select


            Select Case valorTeclado

                Case "VOLTAR"

                    If txt.Text <> "" Then _
                    txt.Text = Mid(txt.Text, 1, Len(txt.Text) - 1)


                Case "CONFIRMAR"

                    ' Confirm chain: order number to people count to CPF, and CPF to
                    ' txtIdentificacao when lciIdentificacao is shown or to the payment grid
                    ' otherwise; the identification runs LocalizaClientePenduraCortesia and the
                    ' value runs GravaFormaPagamento(False).
                    Select Case _setorTeclado

                        Case SetorTecladoDigitado.RECEBIMENTO_VALOR
                            form_recebimento.GravaFormaPagamento(False)

                        Case SetorTecladoDigitado.RECEBIMENTO_CPF

                            If form_recebimento.lciIdentificacao.Visibility = Utils.LayoutVisibility.Always Then

                                form_recebimento.txtIdentificacao.Focus()

                            Else

                                form_recebimento.grdControlFormasPagamento.Focus()

                            End If

                        Case SetorTecladoDigitado.RECEBIMENTO_IDENTIFICACAO

                            form_recebimento.LocalizaClientePenduraCortesia()

                        Case SetorTecladoDigitado.RECEBIMENTO_NUMERO_PEDIDO

                            form_recebimento.txtNumeroPessoas.Focus()

                        Case SetorTecladoDigitado.RECEBIMENTO_NUMERO_PESSOAS

                            form_recebimento.txtCpf.Focus()

                    End Select


                Case "LIMPAR"
                    txt.Text = ""
                    txt.Focus()

                Case "NOVO"
                    txt.Text = ""
                    txt.Focus()


                Case Else

                    If valorTeclado = "," And somenteVirgula = True Then
                        If InStr(txt.Text, ",") > 0 Then
                            valorTeclado = ""
                        End If
                    End If

                    If valorTeclado = "," And somenteVirgula = False Then
                        valorTeclado = ""
                    End If


                    txt.Text = txt.Text & valorTeclado

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' Edits the search text of form_procura_produtos, which CarregaTecladoPanel creates up front.
    ''' Only &lt;&lt;, ENTER and SPACO are recognised; ENTER calls ConfirmaProduto, and any other
    ''' tag, digits and letters alike, is appended with no comma or numeric rule.
    ''' </summary>
    Private Sub TratamentoTecladoProcuraProdutos(ByVal valorTeclado As String)

        Try
            Select Case valorTeclado

                Case "<<"

                    ' The length check keeps Mid from receiving a negative length on an empty
                    ' field.
                    If Len(form_procura_produtos.gwTxtPesquisa.txt.Text) > 0 Then _
                    form_procura_produtos.gwTxtPesquisa.txt.Text = Mid(form_procura_produtos.gwTxtPesquisa.txt.Text, 1, Len(form_procura_produtos.gwTxtPesquisa.txt.Text) - 1)


                Case "ENTER"
                    form_procura_produtos.ConfirmaProduto()


                Case "SPACO"

                    form_procura_produtos.gwTxtPesquisa.txt.Text = form_procura_produtos.gwTxtPesquisa.txt.Text & " "

                Case Else

                    form_procura_produtos.gwTxtPesquisa.txt.Text = form_procura_produtos.gwTxtPesquisa.txt.Text & valorTeclado

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub


    ''' <summary>
    ''' Same scheme for form_observacao.txtObs, with ENTER calling ConfirmarObs; the form is created
    ''' by CarregaTecladoPanel.
    ''' </summary>
    Private Sub TratamentoTecladoObsrvacao(ByVal valorTeclado As String)

        Try
            Select Case valorTeclado

                Case "<<"

                    If Len(form_observacao.txtObs.Text) > 0 Then _
                    form_observacao.txtObs.Text = Mid(form_observacao.txtObs.Text, 1, Len(form_observacao.txtObs.Text) - 1)


                Case "ENTER"
                    form_observacao.ConfirmarObs()


                Case "SPACO"

                    form_observacao.txtObs.Text = form_observacao.txtObs.Text & " "

                Case Else

                    form_observacao.txtObs.Text = form_observacao.txtObs.Text & valorTeclado

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Key handler for form_abertura_caixa.txtTroco: VOLTAR deletes, CONFIRMAR runs Gravar, LIMPAR
    ''' and NOVO clear and focus. Other tags are appended with at most one comma but no digit
    ''' filter, so a letter tag is kept.
    ''' </summary>
    Private Sub TratamentoTecladoAberturaCaixa(ByVal valorTeclado As String)

        Try
            Select Case valorTeclado

                Case "VOLTAR"

                    If form_abertura_caixa.txtTroco.Text <> "" Then _
                    form_abertura_caixa.txtTroco.Text = Mid(form_abertura_caixa.txtTroco.Text, 1, Len(form_abertura_caixa.txtTroco.Text) - 1)


                Case "CONFIRMAR"

                    form_abertura_caixa.Gravar()

                Case "LIMPAR"
                    form_abertura_caixa.txtTroco.Text = ""
                    form_abertura_caixa.txtTroco.Focus()

                Case "NOVO"
                    form_abertura_caixa.txtTroco.Text = ""
                    form_abertura_caixa.txtTroco.Focus()

                Case Else

                    ' Example: with the field at 10,5 a further comma is dropped, while 0 gives
                    ' 10,50.
                    If valorTeclado = "," Then
                        If InStr(form_abertura_caixa.txtTroco.Text, ",") > 0 Then
                            valorTeclado = ""
                        End If
                    End If
                    form_abertura_caixa.txtTroco.Text = form_abertura_caixa.txtTroco.Text & valorTeclado

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Shows form_teclado_alfa_804_222 as a floating top-most window next to campo rather than
    ''' embedded in a panel. The keyboard form is given the target editor, the caret position at the
    ''' moment of opening and the campoNumerico flag; what it does with them belongs to that form.
    ''' Exceptions are rethrown to the caller, unlike the logging used by the other methods here.
    ''' </summary>
    Public Sub AbrirTecladoAlfaNumericoAvulso(ByVal campo As Object, ByVal locationCampo As Point, Optional ByVal campoNumerico As Boolean = False)

        Try

            If IsNothing(form_teclado_alfa_804_222) Then
                form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
            End If

            ' Hiding first makes a keyboard already open for another field pass through Show again
            ' at the new position.
            If form_teclado_alfa_804_222.Visible Then
                form_teclado_alfa_804_222.Hide()
            End If

            form_teclado_alfa_804_222.txt = campo

            ' campo is late-bound, so it must expose SelectionStart and Focus or the call throws
            ' to the caller.
            form_teclado_alfa_804_222.posicao = campo.SelectionStart

            form_teclado_alfa_804_222.campoNumerico = campoNumerico

            form_teclado_alfa_804_222.TopMost = True
            form_teclado_alfa_804_222.StartPosition = FormStartPosition.Manual
            ' Vertical position is Y plus half of Y plus half the keyboard height, converted to
            ' Integer by Point. Example: a field at (100, 200) and a keyboard 300 high give (100,
            ' 450).
            form_teclado_alfa_804_222.Location = New Point(locationCampo.X, locationCampo.Y + (locationCampo.Y / 2) + (form_teclado_alfa_804_222.Height / 2))

            form_teclado_alfa_804_222.Show()


            ' Focus returns to campo so the field, not the keyboard window, is active after Show.
            campo.Focus()


        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Floats the numeric keyboard next to campo. The alphanumeric keyboard is created as well
    ''' because its Height, not the numeric one's, enters the vertical position.
    ''' </summary>
    Public Sub AbrirTecladoNumericoAvulso(ByVal campo As Object, ByVal locationCampo As Point)

        Try

            If IsNothing(form_teclado_alfa_804_222) Then
                form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
            End If

            If IsNothing(form_teclado_numerico) Then
                form_teclado_numerico = New frm_teclado_numerico
            End If

            ' Target and caret are updated before the visibility check, so an open numeric
            ' keyboard is simply retargeted to the new field and left where it is.
            form_teclado_numerico.txt = campo


            form_teclado_numerico.posicao = campo.SelectionStart

            If form_teclado_numerico.Visible Then
                Exit Sub
            End If

            form_teclado_numerico.TopMost = True
            form_teclado_numerico.StartPosition = FormStartPosition.Manual
            ' Same formula as the alphanumeric version but with the alphanumeric keyboard's
            ' height: a field at (100, 200) with that keyboard 300 high places the numeric
            ' keyboard at (100, 450).
            form_teclado_numerico.Location = New Point(locationCampo.X, locationCampo.Y + (locationCampo.Y / 2) + (form_teclado_alfa_804_222.Height / 2))

            form_teclado_numerico.Show()


            campo.Focus()


        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Appends a key straight to a grid cell for the current sector. Only
    ''' PAGAMENTO_PARCIAL_PRODUTOS has a case; other sectors change nothing and still return True.
    ''' When an exception reaches the catch it is logged and the function returns False, the default
    ''' of a Boolean function that ends without Return.
    ''' </summary>
    Public Function GravaValorGridGeral(ByVal valorTeclado As String) As Boolean

        Try

            Select Case Me.SetorTeclado

                Case SetorTecladoDigitado.PAGAMENTO_PARCIAL_PRODUTOS

                    GravaValorGridPagamentoParcial(valorTeclado)

            End Select

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try


    End Function


    ''' <summary>
    ''' Concatenates valorTeclado to the focused row's qtdConsumo with &amp;, so a cell holding 3
    ''' and key 4 becomes 34, then passes the new cell text to CalculaQtdInformada. No comma, back
    ''' or confirm handling happens here, unlike the PAGAMENTO_PARCIAL_PRODUTOS branch of
    ''' TecladoDigitado. With no rows it changes nothing and returns True; on an exception it logs
    ''' and returns False.
    ''' </summary>
    Private Function GravaValorGridPagamentoParcial(ByVal valorTeclado As String) As Boolean
        Try
            If form_pagamento_parcial.grdViewProdutos.RowCount > 0 Then


                form_pagamento_parcial.grdViewProdutos.SetRowCellValue(form_pagamento_parcial.grdViewProdutos.FocusedRowHandle, "qtdConsumo", form_pagamento_parcial.grdViewProdutos.GetRowCellValue(form_pagamento_parcial.grdViewProdutos.FocusedRowHandle, "qtdConsumo") & valorTeclado)
                form_pagamento_parcial.CalculaQtdInformada(form_pagamento_parcial.grdViewProdutos.GetRowCellValue(form_pagamento_parcial.grdViewProdutos.FocusedRowHandle, "qtdConsumo").ToString)

            End If

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function


End Class
