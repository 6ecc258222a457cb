' Handles the mesa/cartão entry part of the sales form. A typed mesa/cartão number is validated
' and checked against club integration, locking and closed state, then its sold items are loaded
' and the number is added to the list of mesas being launched. Other routines change the quantity
' of selected sold items, group the typed mesa with the listed ones under one shared grouping
' number, detect duplicates in that list and look up an attendant by code. State is shared through
' vendasFuncoes.LancamentoDados, the dtMesaLancamento table shown in tvMesaLancamento, and
' form-level dialogs that are created once and reused.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports GwOffice
Imports GwOffice.EnumGw
Imports GwOffice.Models
Imports TorvaBex
Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns the selected grid rows into gw_vendas objects and refuses the whole batch if any is a
    ''' montagem item. If any item is finalized, it requires permission and a cancellation reason.
    ''' It then hands the list to vendasFuncoes.AlteraQuantidadeProdutoIndividual. An empty
    ''' selection exits silently.
    ''' </summary>
    Sub AlterarQuantidade()

        Try

            ' Rows whose DataRow or converted object is Nothing are dropped, so listaDados can end
            ' up shorter than linhas.
            Dim linhas() As Integer = grdViewProdutos.GetSelectedRows()
            Dim listaDados As New List(Of gw_vendas)
            Dim Cancelamento As String = ""

            If linhas.Length > 0 Then
                For Each linha As Integer In linhas
                    If grdViewProdutos.IsValidRowHandle(linha) Then

                        Dim dr As DataRow = grdViewProdutos.GetDataRow(linha)

                        If IsNothing(dr) = False Then
                            Dim item = utilitarios.ConvertDataRowToObject(Of gw_vendas)(dr)

                            If IsNothing(item) = False Then
                                listaDados.Add(item)
                            End If
                        End If

                    End If
                Next
            Else
                Exit Sub
            End If
            ' One flagged item blocks everything: selecting three rows where one has principal_id
            ' 7 aborts without changing any of them.
            If listaDados.Any(Function(p) p.principal_id > 0) Then
                MessageBox.Show("Operação não permitida quando há ítens de montagem (Combo, Obrigatório e Adicional) selecionados!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Cancelamento stays "" unless at least one selected item has pedido_finalizado = 1.
            ' It is passed to the quantity change either way.
            If listaDados.Any(Function(p) p.pedido_finalizado = 1) Then
                If funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.produto_cancelamento) = False Then
                    Exit Sub
                End If

                ' The reason dialog is created on first use and then reused; its listagemProduto
                ' is replaced with a new empty list before every ShowDialog.
                If IsNothing(form_motivo_cancelamento) Then
                    form_motivo_cancelamento = New frm_motivo_cancelamento
                End If

                '' grava o log de cancelamento de produtos
                form_motivo_cancelamento.listagemProduto = New List(Of GwEnum.Model.gw_vendasModel)
                form_motivo_cancelamento.ShowDialog()


                ' The dialog's motivo is read after it closes; an empty or Nothing value aborts
                ' before any quantity is changed.
                Cancelamento = form_motivo_cancelamento.motivo

                If String.IsNullOrEmpty(Cancelamento) Then
                    MessageBox.Show("Motivo Inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            ' The grid is reloaded only when the service returns True; on False the screen is left
            ' as it was.
            If vendasFuncoes.AlteraQuantidadeProdutoIndividual(listaDados, Cancelamento) Then
                Me.CarregaListagemProdutosVendidos(False)
            End If
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral and the sub returns normally to its caller.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the mesa is accepted or when the text is not numeric. It returns False on
    ''' validation failures, and the Boolean default False after the outer Catch. In Venda and
    ''' Troca, each accepted mesa clears txtMesa and jumps back to Inicio, so the call finally
    ''' returns through the non-numeric branch.
    ''' </summary>
    Function ChecagemMesaCartao() As Boolean

        Try
Inicio:
            ' Empty or non-numeric text lands here, including after the GoTo below. Only Venda and
            ' Troca adjust fields and focus; every other module returns True untouched.
            If IsNumeric(txtMesa.Text) = False Then
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Venda, ModuloSistema.Troca
                        If grdViewProdutos.RowCount > 0 Then
                            ' Focus goes to the first visible field among Entregar na mesa,
                            ' Posição, Atendente, falling back to the product code.
                            DesabilitarCamposLancamento(False, True, True, True, True, True, True)
                            If lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                                txtEntregarNaMesa.Focus()
                            ElseIf lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                                txtPosicaoMesa.Focus()
                            ElseIf lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                                txtCodigoAtendente.Focus()
                            Else
                                txtCodigoProduto.Focus()
                            End If
                        Else
                            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                                DesabilitarCamposLancamento(False, True, True, True, True, True, True)
                                If lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                                    txtEntregarNaMesa.Focus()
                                ElseIf lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                                    txtPosicaoMesa.Focus()
                                ElseIf lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                                    txtCodigoAtendente.Focus()
                                Else
                                    txtCodigoProduto.Focus()
                                End If
                            Else
                                ' With no products in the grid and no mesa set yet, the form drops
                                ' into Listagem mode with only the product code enabled.
                                DesabilitarCamposLancamento(False, False, False, False, True, True, True)
                                vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Listagem
                                txtCodigoProduto.Focus()
                            End If
                        End If
                        Return True
                    Case Else
                        Return True
                End Select
            Else
                ' Numeric but not positive, e.g. "0" or "-3", is rejected. A numeric string beyond
                ' Integer range throws in CInt and ends in the outer Catch, returning False.
                If CInt(txtMesa.Text) <= 0 Then
                    MsgBox("Mesa\Cartão inválida!", MsgBoxStyle.Critical, "Cydarel")
                    txtMesa.Focus()
                    Return False
                End If
            End If

            Me.nvpFrameBase.SelectedPage = Me.nvpBaseLancamento
            ' Restores the module from Abertura, undoing any earlier switch to Listagem.
            vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo

            ' Duplicates are found by scanning tvMesaLancamento, which is filled at the end of
            ' each successful pass.
            If VerificaSeMesaJaFoiLancadaNaLista(CInt(txtMesa.Text)) Then
                funcoesLocais.BarraFechar()
                MsgBox("Mesa\Cartão já lançado!", MsgBoxStyle.Critical, "Cydarel")
                txtMesa.Text = ""
                txtMesa.Focus()
                Return False
            End If

            ' The terminal number comes from the first licensed client's NumeroCaixa.
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)

            ' Club integration applies only to Venda. A mesa with no items yet asks the club
            ' dialog for a customer. A mesa with items reuses the customer already recorded on
            ' them.
            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Venda And configuracao.Geral.clubeIntegracao Then
                If vendasFuncoes.MesaVerificaMesaComItemLancado(vendasFuncoes.LancamentoDados.MesaCartao) <= 0 Then
                    ' CodigoCliente is reset to 0 first, so a dialog closed without choosing a
                    ' customer is detected by the <= 0 test below.
                    cadastro.Cliente.CodigoCliente = 0
                    If IsNothing(form_controle_clube) Then
                        form_controle_clube = New frm_controle_clube
                    End If

                    form_controle_clube.ShowDialog()
                    If cadastro.Cliente.CodigoCliente <= 0 Then
                        funcoesLocais.BarraFechar()
                        utilitarios.FocaFormulario(Me)
                        NovaVenda()
                        Return False
                    Else
                        vendasFuncoes.LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente
                    End If
                Else
                    vendasFuncoes.LancamentoDados.CodigoCliente = vendasFuncoes.MesaObterCodigoClienteJaLancado(0)
                    If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then
                        MessageBox.Show("Não foi possível obter o código do cliente nos produtos já lançados!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        funcoesLocais.BarraFechar()
                        utilitarios.FocaFormulario(Me)
                        NovaVenda()
                        Return False
                    End If
                End If
            End If

            ' The lock message shown is whatever vendasFuncoes left in Ocorrencia.
            If vendasFuncoes.MesaBloqueioVerificaSeEstaBloqueado() Then
                MessageBox.Show(vendasFuncoes.Ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                NovaVenda()
                Return False
            End If
            ' Failures in this block show ex.Message, reset the sale, clear txtMesa and return
            ' False, without the GravaErroGeral logging of the outer Catch.
            Try

                If vendasFuncoes.MesaVerificaMesaCartaoFechada() Then
                    ' The default button is No. Answering No clears the product fields and starts
                    ' a new sale; Yes still needs the reabertura permission.
                    If MessageBox.Show("Mesa\Cartão fechado você deseja reabrir?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        If funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.mesacartao_reabertura) = False Then
                            NovaVenda()
                            Return False
                        End If

                        vendasFuncoes.MesaReabreMesaFechada()
                    Else
                        LimpaCamposLancamentoProduto(True)
                        NovaVenda()
                        Return False
                    End If
                End If

                ' Called as a statement; a failure here reaches this form only as an exception,
                ' handled by the Catch below.
                vendasFuncoes.MesaValidaMesaCartao()

                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Venda, ModuloSistema.Troca
                        '' obtem o primeiro atendente lançado 
                        If lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                            ' Prefills the attendant from the first one launched on the mesa. A
                            ' numeric result of 0 or less is blanked; non-numeric text is kept as
                            ' returned.
                            txtCodigoAtendente.Text = vendasFuncoes.MesaObterPrimeiroAtendente(True)
                            If IsNumeric(txtCodigoAtendente.Text) = True Then
                                If CInt(txtCodigoAtendente.Text) <= 0 Then
                                    txtCodigoAtendente.Text = ""
                                End If
                            End If
                        End If

                        If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Venda Then
                            If lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                                ' The delivery mesa is prefilled only in Venda, with the same
                                ' blanking of values of 0 or less.
                                txtEntregarNaMesa.Text = vendasFuncoes.MesaObterMesaDeEntrega()
                                If IsNumeric(txtEntregarNaMesa.Text) = True Then
                                    If CInt(txtEntregarNaMesa.Text) <= 0 Then
                                        txtEntregarNaMesa.Text = ""
                                    End If
                                End If
                            End If
                        End If
                End Select

                ' Items are loaded before the mesa is added to dtMesaLancamento.
                ' CarregaMesaLancamento then refreshes the view that
                ' VerificaSeMesaJaFoiLancadaNaLista reads.
                CarregaListagemProdutosVendidos(False)
                dtMesaLancamento.Rows.Add(txtMesa.Text)
                CarregaMesaLancamento()

                ' For Venda and Troca, txtMesa is emptied and control restarts at Inicio. For
                ' example, after mesa 12 loads, the next pass finds empty text and the grid has
                ' rows, so focus moves to the next field and True is returned.
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Venda
                        txtMesa.Text = ""
                        GoTo Inicio
                    Case ModuloSistema.Troca
                        txtMesa.Text = ""
                        GoTo Inicio
                End Select

            Catch ex As Exception
                funcoesLocais.BarraFechar()
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                NovaVenda()
                txtMesa.Text = ""
                txtMesa.Focus()
                Return False
            End Try


            ' Reached only by modules other than Venda and Troca. The map form is created if
            ' needed; if it is visible, it is hidden and the launch page is reselected.
            If IsNothing(form_mesa_cartao_botao_mapa) Then
                form_mesa_cartao_botao_mapa = New frm_mesa_cartao_botao_mapa
            End If
            If form_mesa_cartao_botao_mapa.Visible = True Then
                form_mesa_cartao_botao_mapa.Hide()
                Me.nvpFrameBase.SelectedPage = Me.nvpBaseLancamento
            End If

            Return True
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Function
    ''' <summary>
    ''' Acts only when txtMesa is positive and the list is not empty; otherwise it returns True with
    ''' nothing done. The search stops at the first listed mesa with a grouping, so later listed
    ''' mesas are not compared. Example: typed 12 has grouping 0 and list [5, 8] has 8 in grouping
    ''' 3; numeroAgrupamento becomes 3 and mesas 12, 5 and 8 are all set to 3.
    ''' </summary>
    Function RealizaAgrupamentoMesaCartao() As Boolean
        '' realiza o agrupamento das mesas

        Try
            If IsNumeric(txtMesa.Text) Then
                If CInt(txtMesa.Text) > 0 Then
                    Dim numeroAgrupamento As Integer = vendasFuncoes.MesaAgrupaVerificaAgrupamento(txtMesa.Text)
                    Dim numeroAgrupamentoJaExistente As Integer = 0

                    If tvMesaLancamento.RowCount > 0 Then
                        For i = 0 To tvMesaLancamento.RowCount - 1
                            numeroAgrupamentoJaExistente = vendasFuncoes.MesaAgrupaVerificaAgrupamento(CInt(tvMesaLancamento.GetRowCellValue(i, "Mesa").ToString))
                            If numeroAgrupamentoJaExistente > 0 Then
                                Exit For
                            End If
                        Next

                        ' Both have different groupings, so the operation is refused. If both have
                        ' 0, a new number is generated. If only a listed mesa has one, it is used.
                        ' If only the typed mesa has one, its own number is kept.
                        If numeroAgrupamento > 0 And numeroAgrupamentoJaExistente > 0 Then
                            If Not numeroAgrupamento = numeroAgrupamentoJaExistente Then
                                MsgBox("Mesa\Cartão informado já existe um agrupamento com sequência diferentes,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                        ElseIf numeroAgrupamento = 0 And numeroAgrupamentoJaExistente = 0 Then
                            numeroAgrupamento = vendasFuncoes.MesaAgrupaGeraNumeroAgrupamento()
                        ElseIf numeroAgrupamentoJaExistente > 0 Then
                            numeroAgrupamento = numeroAgrupamentoJaExistente
                        End If

                        ' The typed mesa is set first, then every listed mesa, all with the same
                        ' numeroAgrupamento.
                        vendasFuncoes.MesaAgrupaCartaoMesa(txtMesa.Text, numeroAgrupamento)

                        For iq = 0 To tvMesaLancamento.RowCount - 1
                            vendasFuncoes.MesaAgrupaCartaoMesa(CInt(tvMesaLancamento.GetRowCellValue(iq, "Mesa").ToString), numeroAgrupamento)
                        Next
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            ' After logging, the function ends with the Boolean default False.
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Function

    ''' <summary>
    ''' Compares numeroMesa with each row's "Mesa" cell. An empty list returns False at once. A full
    ''' scan without a match, or an exception, falls through to the default False.
    ''' </summary>
    Function VerificaSeMesaJaFoiLancadaNaLista(numeroMesa As Integer) As Boolean

        Try
            If tvMesaLancamento.RowCount > 0 Then
                For i = 0 To tvMesaLancamento.RowCount - 1
                    If numeroMesa = CInt(tvMesaLancamento.GetRowCellValue(i, "Mesa").ToString) Then
                        Return True
                    End If
                Next
            Else
                Return False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Returns True and shows the operator's NomeCompleto as the Atendente caption when the code
    ''' loads. Non-numeric text, values of 0 or less, or an unknown code clear lblDescricaoProduto,
    ''' reset the caption and return False.
    ''' </summary>
    Function ConsultaDadosAtendente() As Boolean
        Try
            If IsNumeric(txtCodigoAtendente.Text) = False Then
                lblDescricaoProduto.Text = ""

                lciAtendente.Text = "Atendente"
                Return False
            Else
                If CInt(txtCodigoAtendente.Text) <= 0 Then
                    lblDescricaoProduto.Text = ""

                    lciAtendente.Text = "Atendente"
                    Return False
                End If
            End If

            ' The operator is looked up by code within the IdLoja of the first licensed client;
            ' both values must be set before CarregaDadosOperador runs.
            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.CodigoOperador = CInt(txtCodigoAtendente.Text)

            Try
                If cadastro.Operadores.CarregaDadosOperador(GwCadastro.OpcaoConsultaOPeradorEnum.Codigo) = False Then
                    lblDescricaoProduto.Text = ""
                    lciAtendente.Text = "Atendente"
                    Return False
                Else
                    lciAtendente.Text = cadastro.Operadores.NomeCompleto
                End If
            Catch ex As Exception
                ' A load error is shown to the user but not logged, unlike the outer Catch, and
                ' returns False.
                lciAtendente.Text = "Atendente"
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Return False
            End Try

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

End Class
