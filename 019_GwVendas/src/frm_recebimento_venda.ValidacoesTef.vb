' Holds validation, TEF and fiscal-receipt helpers for the sales payment form. It marks grid rows
' paid by TEF, confirms deletion of TEF-paid entries and limits PENDURA entries. It also resolves
' the loyalty customer, checks the table seat and the table/card list, sends pending payments to
' the terminal, and emits the fiscal receipt. Almost every method delegates to vendasFuncoes and
' reads its shared LancamentoDados (module, order number, customer code, table/card) and Abertura
' (opening operator, touch mode). Methods show their own message boxes. Most log errors through
' GravaErroGeral, while ValidarDadosFidelidade and TefRealizaOperacao pass errors to the caller.
Imports GwCadastro
Imports MireVel
Imports GwContoles
Imports GwEnum
Imports GwFidelidadeDll.Classes
Imports GwFidelidadeDll.Models
Imports GwFinanceiro
Imports GwFiscal
Imports GwTef
Imports TorvaBex

Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis Públicas"
#End Region

#Region "Variáveis Privadas"
#End Region

#Region "Propriedades"
#End Region

#Region "Procedimento"

    ''' <summary>
    ''' PINTAR O RECEBIMENTO QUE FOI REALIZADO PELO TEF
    ''' </summary>
    ''' <param name="e"></param>
    Public Sub PintaQuadro(e As DevExpress.XtraGrid.Views.Tile.TileViewItem)
        ' Reads the DataRow behind the tile item and appends " (PAGO TEF)" to descricao when the
        ' tef column is "1". The Contains check makes repeated calls idempotent: "CARTAO" becomes
        ' "CARTAO (PAGO TEF)" once and then stays that way.
        Try
            'VERIFICA SE A LINHA NÃO ESTÁ NULA
            If IsNothing(e) Then
                Exit Sub
            End If

            'VERIFICA SE CONSEGUE CAPTURAR A LINHA DO GRID
            Dim r As DataRow = tvLancadas.GetDataRow(e.RowHandle)

            'VERIFICA SE A LINHA DO RECEBIMENTO NÃO ESTÁ NULA
            If IsNothing(r) Then
                Exit Sub
            End If

            'VERIFICA SE O RECEBIMENTO FOI FEITO PELO TEF
            If r.Item("tef").ToString = "1" Then

                'VERIFICA SE JÁ NÃO ESTA COM O FINAL (PAGO TEF) SE TIVER NAO ENTRA NO LOOP PARA PODER 
                'COLOCAR A INFORMAÇÃO NO FORMULÁRIO
                Dim info As String = r.Item("descricao").ToString
                If Not info.Contains("(PAGO TEF)") Then
                    ' Writing the DataRow changes the bound table, and RefreshData redraws the
                    ' view. The refresh runs only when the text actually changed.
                    r.Item("descricao") = info & " (PAGO TEF)"
                    tvLancadas.RefreshData()
                End If
            End If
        Catch ex As Exception
            ' Errors are logged under the payment-receipt module and not rethrown, so a painting
            ' failure does not interrupt the form.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwRecebimentoDeVenda, True)
        End Try
    End Sub

    ''' <summary>
    ''' valida o tef para deletar recebimento
    ''' </summary>
    ''' <param name="tipoPag"></param>
    ''' <param name="id"></param>
    ''' <param name="tef"></param>
    ''' <returns></returns>
    Public Function PagTef(tipoPag As String, id As Integer, tef As Boolean) As Boolean
        ' Returns True when the deletion may continue. For PIX, CREDITO, DEBITO or TICKET, a tef
        ' flag or an approved transaction from ValidarRecebimentoTEF(id) leads to a Yes/No prompt
        ' (default No), and its answer is returned. Other types, or an unapproved transaction,
        ' return True without a prompt. Example: "DEBITO" with tef False and an approved
        ' validation sets bleTef, loops once more, and the prompt decides.
        Try
            ' A local copy lets the loop switch to the prompt branch after a positive validation
            ' without touching the argument.
            Dim bleTef As Boolean = tef
            'DECLARAÇÃO DE VARIAVEIS
            If IsNothing(tipoPag) Then Throw New Exception("Tipo de pagamento não informado!")
            If id <= 0 Then Throw New Exception("id de pagamento não informado!")

            '**************************************************************************************************************
            'VERIFICA SE FOI PAGO PELO TEF VERIFICANDO PELO TIPO DE PAGAMENTO, SOMENTE SE FOR PIX,CREDITO,DEBITO OU TICKET
            '**************************************************************************************************************
            If tipoPag = "PIX" Or
                tipoPag = "CREDITO" Or
                tipoPag = "DEBITO" Or
                tipoPag = "TICKET" Then


                'VERIFICA SE O ITEM FOI PAGO PELO TEF, EM CASO POSITIVO PERMITIR CANCELAR O TEF
                Do While True
                    ' The loop runs at most twice: the first pass with bleTef False queries the
                    ' transaction, and an approval sends the second pass to the prompt.
                    If bleTef Then
                        If MessageBox.Show("Deseja excluir um pagamento já recebido pelo TEF?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            Return True
                        Else
                            Return False
                        End If
                    End If

                    'VERIFICA SE A TRANSAÇÃO DO TEF FOI APROVADA
                    Dim resp As Boolean = vendasFuncoes.ValidarRecebimentoTEF(id)
                    ' An unapproved or missing transaction leaves the loop and falls through to
                    ' True, as for an ordinary payment.
                    If Not resp Then
                        Exit Do
                    Else
                        bleTef = True
                    End If

                Loop
            End If

            'CONTINUA O PROCESSO SE O RECEBIMENTO NÃO FOR POR TEF
            Return True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Returns True after an error message when vendasFuncoes reports a PENDURA already launched in
    ''' this receipt, so the caller can refuse a second one. False lets the entry proceed, and an
    ''' exception is logged and also yields False.
    ''' </summary>
    Public Function PenduraJaLancada() As Boolean
        Try
            If vendasFuncoes.PenduraJaLancada Then
                'PODE LANÇAR SOMENTE UMA PENDURA
                MessageBox.Show("Permitido somente uma PENDURA por recebimento!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Function

    ''' <summary>
    ''' Resolves the customer for loyalty credit and sets baixaFidelidade. It returns False only for
    ''' invalid input or when a registration or activation screen is opened, so the operator
    ''' retries. Declining registration or activation returns True with baixaFidelidade False. With
    ''' loyalty disabled, or a found and active customer, it returns True with baixaFidelidade True.
    ''' </summary>
    Public Function ValidarDadosFidelidade() As Boolean
        Try
            ' Loads _fidelidadeConfig, which the next check reads, so this call must come first.
            ObterConfigFidelidade()

            Dim gwCliente As New GwClienteModel

            If _fidelidadeConfig.fidelidade_ativo Then
                Dim cliente As DataTable = Nothing
                '08/11/2023 - Validação de cliente
                If Not (vendasFuncoes.LancamentoDados.CodigoCliente = 0) Then
                    cliente = cadastro.Cliente.PesquisaCliente(OpcaoPesquisaCliente.CODIGO, vendasFuncoes.LancamentoDados.CodigoCliente)
                Else 'Validar digitação do cpf ou cnpj
                    If String.IsNullOrEmpty(txtCpf.Text) Then
                        MessageBox.Show("Obrigatório informar o CPF ou CNPJ para gerar crédito, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtCpf.Focus()
                        Return False
                    End If

                    'VALIDAÇÃO DO CNPJ
                    If txtCpf.Text.Length > 11 Then
                        Dim chkcnpj As Boolean = utilitarios.ValidaCNPJ(txtCpf.Text)
                        If chkcnpj = False Then
                            MsgBox("CNPJ inválido!", MsgBoxStyle.Critical, "Cydarel")
                            txtCpf.Focus()
                            Return False
                        End If
                    Else
                        'VALIDAÇÃO DO CPF
                        Dim chkcpf As Boolean = utilitarios.ValidaCPF(txtCpf.Text)
                        If chkcpf = False Then
                            MsgBox("CPF inválido!", MsgBoxStyle.Critical, "Cydarel")
                            txtCpf.Focus()
                            Return False
                        End If
                    End If

                    cliente = cadastro.Cliente.PesquisaCliente(OpcaoPesquisaCliente.CPF_CNPJ, txtCpf.Text)
                End If

                ' Only the first matching row is used; its id, cadastro_fidelidade and cpf are
                ' copied into the shared cadastro.Cliente that the activation check below reads.
                If cliente.Rows.Count > 0 Then
                    cadastro.Cliente.CodigoCliente = cliente.Rows(0).Item("id")
                    cadastro.Cliente.ClienteFidelidade = cliente.Rows(0).Item("cadastro_fidelidade")
                    cadastro.Cliente.CpfCnpj = cliente.Rows(0).Item("cpf")
                Else
                    'verificamos se o cliente existe na API
                    gwCliente.idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    gwCliente.CpfCnpj = txtCpf.Text

                    If fidelidade.ConsultarCliente(gwCliente) Then
                        cadastro.Cliente.Nome = fidelidade.gwResponseJson.NomeCliente
                        cadastro.Cliente.NomeCompleto = fidelidade.gwResponseJson.NomeCliente
                        cadastro.Cliente.CpfCnpj = fidelidade.gwResponseJson.CpfCnpj
                        cadastro.Cliente.EnderecoAtivoEndereco = fidelidade.gwResponseJson.Endereco
                        cadastro.Cliente.EnderecoAtivoCep = fidelidade.gwResponseJson.Cep
                        cadastro.Cliente.EnderecoAtivoCidade = fidelidade.gwResponseJson.Cidade
                        cadastro.Cliente.EnderecoAtivoBairro = fidelidade.gwResponseJson.Bairro
                        cadastro.Cliente.EnderecoAtivoEstado = fidelidade.gwResponseJson.Estado
                        cadastro.Cliente.DddPesquisa = fidelidade.gwResponseJson.DDD
                        cadastro.Cliente.TelefonePesquisa = fidelidade.gwResponseJson.Telefone
                        cadastro.Cliente.Email = fidelidade.gwResponseJson.Email
                        cadastro.Cliente.ClienteFidelidade = True
                        cadastro.Cliente.GravaCliente()

                        cadastro.Cliente.PesquisaCliente(OpcaoPesquisaCliente.CPF_CNPJ, fidelidade.gwResponseJson.CpfCnpj)
                    Else
                        ' OK opens customer registration and returns False so the receipt waits;
                        ' Cancel continues the sale without loyalty credit.
                        If MessageBox.Show("Cliente não cadastrado, deseja realizar o cadastro?", "GW", MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                            CadastroCliente()
                            Return False
                        Else
                            baixaFidelidade = False
                            Return True
                        End If
                    End If
                End If


                'VERIFICA SE O CLIENTE TEM CADASTRO NO FIDELIDADE, SENÃO RETORNA FALSO
                If Not cadastro.Cliente.ClienteFidelidade Then
                    ' Applies both to locally found and to service-imported customers. Activation
                    ' opens the customer screen in the touch or normal mode from the opening data,
                    ' then returns False.
                    If MessageBox.Show("Cliente não ativo no fidelidade, deseja ativar agora?", "GW", MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                        'ABRE TELA DO CLIENTE PARA CADASTRAR
                        cadastro.Operadores.AbreTelaNovoCadastroCliente(cadastro.Cliente.CodigoCliente, vendasFuncoes.Abertura.ETelaTouch)
                        Return False
                    Else
                        baixaFidelidade = False
                        Return True
                    End If
                End If
            End If

            ' Reached when loyalty is disabled or the customer is already active in it.
            baixaFidelidade = True
            Return True
        Catch ex As Exception
            ' Unlike the other validators here, errors propagate to the caller.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Validates the seat typed for the table. Non-numeric text returns False silently. Zero or
    ''' negative shows an error and refocuses the field. A position that
    ''' MesaVerificaPosicaoExistente rejects clears the field.
    ''' </summary>
    Public Function ValidaPosicaoMesa() As Boolean
        Try
            'VERIFICA SE É NUMERICO
            If Not IsNumeric(txtPosicaoMesa.Text) Then
                Return False
            End If

            ' IsNumeric accepts decimals and CInt rounds them, so "2.7" is checked as position 3.
            If Not CInt(txtPosicaoMesa.Text) > 0 Then
                MessageBox.Show("Posição da mesa inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPosicaoMesa.Focus()
                Return False
            End If

            If Not vendasFuncoes.MesaVerificaPosicaoExistente(txtPosicaoMesa.Text) Then
                MessageBox.Show("Posição inexistente na mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPosicaoMesa.Text = ""
                Return False
            End If

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function


    ''' <summary>
    ''' Searches the mesa column of the table/card list for txtMesa's number; an empty list returns
    ''' False. Any conversion error, such as a non-numeric txtMesa, is logged without a prompt and
    ''' returns True.
    ''' </summary>
    Public Function VerificaSeEstaNaListagem() As Boolean
        Try
            If Not (tlvMesasCartoes.RowCount > 0) Then
                Return False
            End If

            For i As Integer = 0 To tlvMesasCartoes.RowCount - 1
                Dim cod As Integer = CInt(tlvMesasCartoes.GetRowCellValue(i, "mesa").ToString)
                If cod = CInt(txtMesa.Text) Then
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns True, which blocks the operation, when a partial payment exists for the typed number
    ''' or for any listed table/card. The typed number is checked before each listed row. Only MESA
    ''' and CARTAO modules are checked, and an empty list returns False first. Errors are logged and
    ''' also return True.
    ''' </summary>
    Public Function VerificaPagamentoParcial() As Boolean
        Try
            If Not (tlvMesasCartoes.RowCount > 0) Then
                Return False
            End If

            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Or vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                If vendasFuncoes.ExistePagamentoParcialMesaCartao(txtMesa.Text) = True Then
                    MessageBox.Show("Nessa conta existe pagamento parcial, operação cancelada!" + vbCrLf + "Somente 1 baixa por vez", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If

                For i As Integer = 0 To tlvMesasCartoes.RowCount - 1
                    Dim cod As Integer = CInt(tlvMesasCartoes.GetRowCellValue(i, "mesa").ToString)
                    If vendasFuncoes.ExistePagamentoParcialMesaCartao(cod) = True Then
                        MessageBox.Show("Nessa conta existe pagamento parcial, operação cancelada!" + vbCrLf + "Somente 1 baixa por vez", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return True
                    End If
                Next
            End If

            Return False
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
            Return True
        End Try
    End Function


    ''' <summary>
    ''' Sends each launched payment not yet processed by TEF to the terminal when TEF is enabled for
    ''' the cash register. Credit, debit and ticket go straight to TefCRT. For PIX, TefPagamentoPix
    ''' decides: OPCIONAL asks per payment, OBRIGATORIO sends, NAO RECEBER skips. A failed TefCRT
    ''' returns False at once, leaving later rows unsent.
    ''' </summary>
    Public Function TefRealizaOperacao() As Boolean
        Try
            Dim table As New DataTable
            Dim ocorrencia As String = ""
            If configuracao.Caixa.TefHabilitado = True Then
                ' The filter " AND tef=0 " limits the snapshot to payments not yet sent; it is
                ' loaded once before the loop and not reloaded inside it.
                table = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, OrdenacaoProdutosVendidos.Inclusao, False, False, False, False, "", True, Nothing, Enuns.AgrupamentoRecebimento.SemAgrupamento, " AND tef=0 ")
                For x As Integer = 0 To table.Rows.Count - 1
                    Select Case cadastro.FormasRecebimento.ObtemTipoPagamentoRetornoVariavel(table.Rows(x).Item("tipo"))
                        Case TipoPagamentos.CREDITO, TipoPagamentos.DEBITO, TipoPagamentos.Ticket
                            ' The confirmation appears only when the card payment is the first row
                            ' (x = 0). Answering No returns True, so the caller proceeds without
                            ' TEF for any row.
                            If x = 0 Then
                                If MsgBox("Você deseja realizar a operação no Tef?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                                    Return True
                                End If
                            End If
                            ' Rows with zero or negative value are skipped without calling the
                            ' terminal.
                            If CDbl(table.Rows(x).Item("valor")) > 0 Then
                                ' TefCRT receives the row id, value, order number, an empty
                                ' string, VENDA, the payment type, and the row's installment flag
                                ' and type; True means success.
                                If vendasFuncoes.TefCRT(table.Rows(x).Item("id"), table.Rows(x).Item("valor"), vendasFuncoes.LancamentoDados.NumeroPedido, "", OperacaoTefEnum.VENDA, table.Rows(x).Item("tipo"), table.Rows(x).Item("tef_parcelado"), table.Rows(x).Item("tef_tipo_parcelamento")) = True Then
                                    ' Ocorrencia is read right after each successful call, so
                                    ' every transaction that reports one adds its own line.
                                    If Not vendasFuncoes.Ocorrencia = "" Then
                                        ocorrencia &= vendasFuncoes.Ocorrencia + vbCrLf
                                    End If

                                    CarregaRecebimentosLancados()
                                Else
                                    Return False
                                End If

                            End If
                        Case TipoPagamentos.Pix
                            ' Same first-row confirmation as the card branch, asked before the PIX
                            ' mode is considered.
                            If x = 0 Then
                                If MsgBox("Você deseja realizar a operação no Tef?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                                    Return True
                                End If
                            End If
                            ' The OPCIONAL prompt shows the amount formatted in reais and defaults
                            ' to No.
                            Select Case configuracao.Caixa.TefPagamentoPix
                                Case "OPCIONAL"
                                    If MessageBox.Show("Deseja receber o PIX de R$ " + utilitarios.FormataMoedaBrasil(table.Rows(x).Item("valor"), True, 2) + " no TEF?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                        If CDbl(table.Rows(x).Item("valor")) > 0 Then
                                            If vendasFuncoes.TefCRT(table.Rows(x).Item("id"), table.Rows(x).Item("valor"), vendasFuncoes.LancamentoDados.NumeroPedido, "", OperacaoTefEnum.VENDA, table.Rows(x).Item("tipo"), table.Rows(x).Item("tef_parcelado"), table.Rows(x).Item("tef_tipo_parcelamento")) = True Then
                                                If Not vendasFuncoes.Ocorrencia = "" Then
                                                    ocorrencia &= vendasFuncoes.Ocorrencia + vbCrLf
                                                End If

                                                CarregaRecebimentosLancados()
                                            Else
                                                Return False
                                            End If
                                        End If
                                    End If
                                Case "OBRIGATORIO"
                                    If CDbl(table.Rows(x).Item("valor")) > 0 Then
                                        If vendasFuncoes.TefCRT(table.Rows(x).Item("id"), table.Rows(x).Item("valor"), vendasFuncoes.LancamentoDados.NumeroPedido, "", OperacaoTefEnum.VENDA, table.Rows(x).Item("tipo"), table.Rows(x).Item("tef_parcelado"), table.Rows(x).Item("tef_tipo_parcelamento")) = True Then
                                            If Not vendasFuncoes.Ocorrencia = "" Then
                                                ocorrencia &= vendasFuncoes.Ocorrencia + vbCrLf
                                            End If

                                            CarregaRecebimentosLancados()
                                        Else
                                            Return False
                                        End If
                                    End If
                                ' NAO RECEBER, and any value not listed, leave the PIX row
                                ' untouched.
                                Case "NAO RECEBER"

                            End Select
                    End Select
                Next
            End If

            ' Occurrences collected from successful transactions are shown together in one message
            ' after all rows.
            If Not ocorrencia = "" Then
                MsgBox("A transação do Tef foi realizada com sucesso, porém ocorreu ocorrência:" + vbCrLf + ocorrencia, MsgBoxStyle.Information, "Cydarel")
            End If

            Return True

        Catch ex As Exception
            ' Errors reach the caller as a new Exception that carries only the message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Completes the write-off through vendasFuncoes.ConcluiBaixa(0). For ECF, DadosCupomFiscal is
    ''' read and assigned back first, which runs that property's getter and setter before the
    ''' write-off. The other emitters need no preliminary step. Errors are logged and return False.
    ''' </summary>
    Public Function ConcluiBaixa() As Boolean
        Try
            Select Case configuracao.Caixa.EmissorAtivo
                Case ModeloEmissor.Ecf
                    'VERIFICA SE O FISCAL ESTÁ ATIVO ANTES DE PROSEGUIR
                    vendasFuncoes.fiscal.Ecf.DadosCupomFiscal = vendasFuncoes.fiscal.Ecf.DadosCupomFiscal
                Case ModeloEmissor.ExternoEmiteMDFE
                Case ModeloEmissor.Nfce
                Case ModeloEmissor.Sat
                Case ModeloEmissor.ExternoEmiteIntegradorDigital
                Case ModeloEmissor.ExternoEmiteGourmet
            End Select

            Return vendasFuncoes.ConcluiBaixa(0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' EMISSÃO DO CUPOM FISCAL DA MESA/CARTÃO
    ''' </summary>
    Public Function EmissaoCupomFiscal() As Boolean
        ' For ECF, AtivarEcf decides the path. If activation fails, the contingency message asks
        ' whether to continue (default No): Yes returns True without a receipt and No returns
        ' False. If it succeeds, EmiteCupomFiscalECF prints the receipt.
        Try
            Dim dt As New DataTable
            Select Case configuracao.Caixa.EmissorAtivo
                Case ModeloEmissor.Ecf
                    If Not vendasFuncoes.fiscal.Ecf.AtivarEcf Then
                        If MsgBox(vendasFuncoes.fiscal.Ecf.msgContingenciaECF, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                            Return False
                        Else
                            Return True
                        End If
                    Else
                        'EMITE CUPOM FISCAL PELO ECF
                        Return EmiteCupomFiscalECF()
                    End If
                Case Else
                    ' Every other emitter maps the sale module to its ModuloVenda. Unlisted
                    ' modules such as MESA or CARTAO keep GwMesaRestaurante; GwPedidoDelivery maps
                    ' to GwPedidoDelivery.
                    Dim moduloCupom As ModuloVenda = ModuloVenda.GwMesaRestaurante
                    Select Case vendasFuncoes.LancamentoDados.Modulo
                        Case ModuloSistema.CadastroDeNfce
                            moduloCupom = ModuloVenda.GwCadastroDeNfce
                        Case ModuloSistema.GwMesaRestaurante
                            moduloCupom = ModuloVenda.GwMesaRestaurante
                        Case ModuloSistema.GwPenduraRestaurante
                            moduloCupom = ModuloVenda.GwPenduraRestaurante
                        Case ModuloSistema.GwRecebimentoMesa
                            moduloCupom = ModuloVenda.GwRecebimentoMesa
                        Case ModuloSistema.GwPedidoRestaurante
                            moduloCupom = ModuloVenda.GwPedidoRestaurante
                        Case ModuloSistema.GwPedidoDelivery
                            moduloCupom = ModuloVenda.GwPedidoDelivery
                    End Select


                    'EMITE CUPOM FISCAL PELO NFCE
                    Return vendasFuncoes.fiscal.EmitirCupom(licenca.Cliente(0).DadosFiscais.IdLoja, moduloCupom, vendasFuncoes.LancamentoDados.NumeroPedido, vendasFuncoes.LancamentoDados.MesaCartao, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura, 0, 0)

            End Select
        Catch ex As Exception
            ' Logged errors leave the function with its default False.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function


    ''' <summary>
    ''' Makes the same EmitirCupom call as EmissaoCupomFiscal, but takes the module from
    ''' fiscal.NFCe.ModuloVendaCupom instead of mapping LancamentoDados.Modulo. Errors are shown to
    ''' the operator and return False.
    ''' </summary>
    Public Function EmiteCupomFiscalNFCe() As Boolean

        Try
            'AQUI CHAMA A EMISSÃO PELO FISCAL O NFCE
            Return vendasFuncoes.fiscal.EmitirCupom(licenca.Cliente(0).DadosFiscais.IdLoja, vendasFuncoes.fiscal.NFCe.ModuloVendaCupom, vendasFuncoes.LancamentoDados.NumeroPedido, vendasFuncoes.LancamentoDados.MesaCartao, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura, 0, 0)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Return False
        End Try
    End Function

#End Region

#Region "Eventos"
#End Region

End Class
