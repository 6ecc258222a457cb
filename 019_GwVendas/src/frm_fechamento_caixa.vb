' Runs the cash-register closing for the open session. Payment methods from the register's setup
' fill one grid. Counted amounts typed per method are saved as pre-closing entries and listed with
' a running total. The final closing checks several guards, closes the session, prints or queues
' the closing slip, texts a summary to each configured phone and then shuts the application down.
' All steps share the open-session state in vendasFuncoes.Abertura and the store id and register
' number in licenca.Cliente(0).DadosFiscais. The Shown event starts everything through
' NovoFormLoad, and keys or buttons drive the other steps.
Imports MireVel
Imports CytaRio
Imports GwCadastro
Imports TorvaBex
Imports Newtonsoft.Json
Imports System.Windows.Forms

''' <summary>
''' Form whose grids, value fields and layout items are created by InitializeComponent; the event
''' handlers at the end of the class map keys and buttons onto its public methods.
''' </summary>
Public Class frm_fechamento_caixa

    ''' <summary>
    ''' InitializeComponent runs first so that MelhoraPerfomance receives the form with its controls
    ''' already created.
    ''' </summary>
    Public Sub New()
        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)

          ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' The order matters. The payment grid is filled before NovoLancamento so that its RowCount
    ''' check sees the rows. CarregaTroco runs last and may hide the form when no register is open.
    ''' Any exception, including the one CarregaTroco rethrows, is logged here.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            CarregaTeclado()
            CarregaFormasPagamentoCadastro()

            NovoLancamento()
            CarregaPagamentosLancados()
            CarregaTroco()

            ' Footer buttons are centred only after the form content is loaded.
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, EmptySpaceItem1)
            txtValorNew.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            txtTrocoNew.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            tituloForm.lblTituloBrancoSuperior.Text = "   Fechamento de Caixa"


            ' Focus goes to the payment-method grid when it has rows, so the operator picks a
            ' method first; with no methods, the value field takes focus.
            If Me.tvPagamentos.RowCount > 0 Then
                Me.tvPagamentos.Focus()
            Else
                Me.txtValorNew.Select()

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Shows the opening change in the caption: Troco 150 gives "Troco R$ " plus 150 formatted with
    ''' two decimals, and zero or less gives the next-register message. With no open register it
    ''' warns and hides the form. Errors are rethrown with their message only, so NovoFormLoad's
    ''' handler logs them.
    ''' </summary>
    Public Sub CarregaTroco()
        Try

            If vendasFuncoes.Abertura.VerificaCaixaAberto(0) Then
                If vendasFuncoes.Abertura.Troco > 0 Then
                    Me.lciTrocoNew.Text = "Troco R$ " & utilitarios.FormataMoedaBrasil(CDec(vendasFuncoes.Abertura.Troco), True, 2)
                Else
                    Me.lciTrocoNew.Text = "Troco próximo caixa!"
                End If

            Else
                MessageBox.Show("Caixa não esta aberto!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Fechar()
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Resets the entry line after each save: it clears the typed value and returns focus to the
    ''' method grid for the next entry.
    ''' </summary>
    Public Sub NovoLancamento()
        Try

            Me.txtValorNew.txt.Text = ""

            If Me.tvPagamentos.RowCount > 0 Then
                Me.tvPagamentos.Focus()
            Else
                Me.txtValorNew.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub CarregaFormasPagamentoCadastro()
        Try

            cadastro.FormasRecebimento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            Me.grdControlPagamentos.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.TODOS)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' On non-touch screens the keypad area is hidden and the method returns before any keypad form
    ''' is created.
    ''' </summary>
    Public Sub CarregaTeclado()
        Try

            If vendasFuncoes.Abertura.ETelaTouch = False Then
                Me.lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Exit Sub
            Else
                Me.lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            ' The keypad form lives in a shared field, so it is built once and reused on later
            ' loads.
            If IsNothing(form_teclado_numerico) Then
                form_teclado_numerico = New frm_teclado_numerico
            End If
            ' Points keypad input at the value field, matching the focus set in NovoFormLoad.
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CAIXA_VALOR
            ' A Form must have TopLevel set to False before it can be added to another control's
            ' Controls collection; clearing pcTeclado first keeps repeated loads from stacking
            ' copies.
            form_teclado_numerico.TopLevel = False
            pcTeclado.Controls.Clear()
            pcTeclado.Controls.Add(form_teclado_numerico)
            form_teclado_numerico.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Hides instead of disposing, so the form instance and its loaded state stay available to
    ''' whoever shows it again.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Saves one counted amount for the focused payment method. With an empty method grid it does
    ''' nothing.
    ''' </summary>
    Public Sub GravaLancamento()
        Try
            If Me.tvPagamentos.RowCount > 0 Then
                ' GetFocusedDataRow gives Nothing when no data row has focus, so the method just
                ' returns without a message.
                Dim lancamentoSelect As DataRow = Me.tvPagamentos.GetFocusedDataRow()

                If IsNothing(lancamentoSelect) Then
                    Exit Sub
                End If
                ' The value must be numeric and above zero: "abc" and "0" are both rejected and
                ' focus goes back to the value field.
                If Not IsNumeric(Me.txtValorNew.txt.Text) Then
                    MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Me.txtValorNew.Focus()
                    Exit Sub
                End If
                If CDbl(Me.txtValorNew.txt.Text) <= 0 Then
                    MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Me.txtValorNew.Focus()
                    Exit Sub
                End If
                ' The store id is reassigned before each call on the shared FechamentoCaixa
                ' object. The entry carries the register number, the method's id, descricao and
                ' tipo, the value, the opening operator and the closing number it belongs to.
                vendasFuncoes.FechamentoCaixa.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                vendasFuncoes.FechamentoCaixa.FechamentoPreLancamento(CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa), CInt(lancamentoSelect.Item("id").ToString), lancamentoSelect.Item("descricao").ToString, lancamentoSelect.Item("tipo").ToString, CDbl(Me.txtValorNew.txt.Text), vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura, vendasFuncoes.Abertura.NumeroFechamento)
                ' Reloading the list and total before clearing the input keeps the grid in step
                ' with what was just stored.
                Me.CarregaPagamentosLancados()
                Me.NovoLancamento()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the pre-closing entries of the current closing number and register into the lower grid
    ''' and rebuilds the total label.
    ''' </summary>
    Public Sub CarregaPagamentosLancados()
        Try

            Dim dtResult As New DataTable

            vendasFuncoes.FechamentoCaixa.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            dtResult = vendasFuncoes.FechamentoCaixa.FechamentoCarregaListagemPreLancamento(vendasFuncoes.Abertura.NumeroFechamento, CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa), GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo)

            ' The label is reset before summing, so an empty result leaves " R$ 0,00"; the two
            ' trailing spaces keep the right margin used on every rewrite.
            Me.lblTotal.Text = " R$ 0,00" & Space(2)

            Me.grdControlLancados.DataSource = dtResult
            ' The running total lives only in the label text. Each pass reads the label back with
            ' CDbl, adds the row's valor and rewrites the label formatted, so each step depends on
            ' the previous text parsing as a number.
            For i = 0 To dtResult.Rows.Count - 1
                Me.lblTotal.Text = "   R$ " & utilitarios.FormataMoedaBrasil(CDec(CDbl(Me.lblTotal.Text) + CDbl(dtResult.Rows(i).Item("valor"))), True, 2) & Space(2)
            Next

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the focused pre-closing entry after a confirmation that shows its value, then
    ''' reloads the list so the total drops accordingly.
    ''' </summary>
    Public Sub ExcluiLancamentoPre()
        Try

            If Me.tvLancados.RowCount > 0 Then
                Dim lancamentoSelect As DataRow = Me.tvLancados.GetFocusedDataRow()
                If IsNothing(lancamentoSelect) Then
                    Exit Sub
                End If

                If MsgBox("Você confirma a exclusão deste registro no valor de R$ " & utilitarios.FormataMoedaBrasil(CDec(lancamentoSelect.Item("valor").ToString), True, 2) & " ?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                    Exit Sub
                End If


                ' The entry is removed by its id alone; store and closing number are not passed.
                vendasFuncoes.FechamentoCaixa.FechamentoPreExcluirPreFechamento(CInt(lancamentoSelect.Item("id").ToString))

                Me.CarregaPagamentosLancados()

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Final closing. Every guard (pending movement, summary, counted values, confirmation, open
    ''' register, change) runs before anything changes. The form is then disabled while the session
    ''' is closed, the slip is printed and SMS are sent, and on success the application is shut
    ''' down.
    ''' </summary>
    Public Sub RealizaFechamentoCaixa()
        Try
            Dim impressaoDados As New cls_dados_consulta_impressora
            Dim conteudoImpressao As String = ""
            Dim dadosSms As New cls_sms_envio
            Dim mensagemSms As String = ""

            Dim dtSmsErp As New DataTable


            ' Store and closing number are set before the summary call, whose TotalBordero and
            ' FaturamentoLiquido are read just below.
            vendasFuncoes.FechamentoCaixa.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            vendasFuncoes.FechamentoCaixa.NumeroFechamento = vendasFuncoes.Abertura.NumeroFechamento


            ' When configured, any movement still open in the finalization module blocks closing.
            If configuracao.Geral.NaoFecharCaixaComMovimentoPendente Then
                If vendasFuncoes.VerificaMovimentoEmAberto(TorvaBex.OpcaoModulosMovimentoCaixa.FINALIZACAO) = True Then
                    MessageBox.Show("Não é possível fechar o caixa com movimento pendente!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            If vendasFuncoes.FechamentoCaixa.ObtemResumoFechamento(GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) = False Then
                MsgBox("Não foi possível obter os dados do fechamento do caixa!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' Closing is refused when there is revenue but no counted values. For example,
            ' TotalBordero 0 with FaturamentoLiquido 120 is blocked, while both at 0 lets an idle
            ' register close.
            If vendasFuncoes.FechamentoCaixa.TotalBordero <= 0 And vendasFuncoes.FechamentoCaixa.FaturamentoLiquido > 0 Then
                MsgBox("Necessário informar os valores do caixa!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' DefaultButton2 makes No the default answer, so a stray Enter does not confirm the
            ' closing.
            If MsgBox("Você confirma o fechamento do caixa?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The open-session check repeats after the confirmation dialog; if no register is open
            ' any more, the application is shut down.
            If vendasFuncoes.Abertura.VerificaCaixaAberto(0) = False Then
                MsgBox("Nenhum caixa aberto para fechamento, o sistema será finalizado!", MsgBoxStyle.Critical, "Cydarel")
                funcoesLocais.FechaSistema()
                Exit Sub
            End If
            ' The change for the next register is normalised before use: blank or non-numeric text
            ' becomes 0, and "-5" becomes 0 as well.
            If Not IsNumeric(Me.txtTrocoNew.txt.Text) Then
                Me.txtTrocoNew.txt.Text = 0
            End If
            If CDec(Me.txtTrocoNew.txt.Text) < 0 Then
                Me.txtTrocoNew.txt.Text = 0
            End If

            ' Only when the opening change is positive is the typed change compared with it. For
            ' example, opening 100 and typed 80 asks for confirmation, and No sends focus back to
            ' the change field.
            If vendasFuncoes.Abertura.Troco > 0 Then
                If CDec(Me.txtTrocoNew.txt.Text) < vendasFuncoes.Abertura.Troco Then
                    If MessageBox.Show("O valor do troco para o próximo caixa é inferior ao troco informado, você confirma o fechamento mesmo assim?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                        Me.txtTrocoNew.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' Disabling the form makes the KeyDown handler ignore F5 and the other shortcuts while
            ' the closing runs.
            Me.Enabled = False
            funcoesLocais.BarraStatus(Me, 1, 3, "Realizando Fechamento de Caixa")

            vendasFuncoes.FechamentoCaixa.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            vendasFuncoes.FechamentoCaixa.NumeroFechamento = vendasFuncoes.Abertura.NumeroFechamento

            ' The change for the next register travels to the closing call through this property.
            vendasFuncoes.FechamentoCaixa.TrocoProximoCaixa = CDec(Me.txtTrocoNew.txt.Text)

            ' A failure while editing stock sectors is only shown; the closing still goes on.
            Try

                funcoesLocais.BarraStatus(Me, 1, 3, "Editando setores de estoque aguarde...")

                vendasFuncoes.EditaSetorEstoqueVenda(vendasFuncoes.Abertura.NumeroFechamento, 0)
            Catch ex As Exception
                MessageBox.Show("Ocorreu um erro na edição dos setores de estoque!" + vbCrLf + ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            funcoesLocais.BarraStatus(Me, 1, 3, "Realizando Fechamento de Caixa")

            ' Manager data from the current entry is copied onto the session before the closing
            ' call. If RealizaFechamentoCaixa throws, the outer handler re-enables the form and
            ' logs the error, and the application is not shut down.
            vendasFuncoes.FechamentoCaixa.Aberttura.CodigoGerente = vendasFuncoes.LancamentoDados.CodigoGerente
            vendasFuncoes.FechamentoCaixa.Aberttura.NomeGerente = vendasFuncoes.LancamentoDados.NomeGerente
            vendasFuncoes.FechamentoCaixa.Aberttura.NomeCompletoGerente = vendasFuncoes.LancamentoDados.NomeGerente
            vendasFuncoes.FechamentoCaixa.RealizaFechamentoCaixa(0)
            ' These request fields serve the queued-print path used by emitters other than
            ' RIOSOFT_LIVRE.
            impressaoDados.NumeroControle = vendasFuncoes.Abertura.NumeroFechamento
            impressaoDados.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            impressaoDados.OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.FECHAMENTO
            impressaoDados.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
            impressaoDados.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.BALCONISTA
            impressaoDados.ModuloVenda = ModuloVendaEnum.FINALIZACAO
            Try

                'CARREGA FITA DO FECHAMENTO
                funcoesLocais.BarraStatus(Me, 2, 3, "Imprimindo a fita de Fechamento...")

                Try
                    ' The slip is skipped when configured. RIOSOFT_LIVRE builds the slip text
                    ' locally, sized to the printer's column counts, and prints it as a non-fiscal
                    ' document. Other emitters record a print request instead.
                    If configuracao.Geral.NaoImprimirFitaFechamento = False Then
                        If configuracao.Caixa.EmissorAtivo = ModeloEmissor.RIOSOFT_LIVRE Then
                            Try
                                impressor.Fechamento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                                impressor.Fechamento.NumeroFechamento = vendasFuncoes.Abertura.NumeroFechamento

                                ' The search data object is created only if absent; its sectors
                                ' are then overwritten either way.
                                If IsNothing(impressor.DadosPesquisa) Then
                                    impressor.DadosPesquisa = New cls_dados_consulta_impressora
                                End If
                                impressor.DadosPesquisa.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
                                impressor.DadosPesquisa.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.BALCONISTA

                                impressor.ConfigurarImpressora(MasterCopiaContingenciaEnum.MASTER)

                                conteudoImpressao = impressor.Fechamento.GerarDocumentoFechamento(impressor.dadosImpressora.QtdColunas, impressor.dadosImpressora.QtdColunasFonteAlta)
                                ' An empty slip only shows a message; the closing goes on to the
                                ' web trigger and SMS.
                                If conteudoImpressao = "" Then
                                    MsgBox("Não foi possível obter os dados do fechamento do caixa!", MsgBoxStyle.Critical, "Cydarel")
                                Else
                                    vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)()
                                    vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(conteudoImpressao))
                                    Call vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, TorvaBex.VesaoSistemaEnum.VENDAS, "", 0)
                                End If

                            Catch ex As Exception
                                MsgBox("Erro na impressão da fita de fechamento!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                            End Try
                        Else
                            impressor.GravaSolicitacaoImpressor(impressaoDados, True)
                        End If
                    End If

                Catch ex As Exception
                    MsgBox("Erro na impressão do fechamento!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                End Try

                ' A failure to trigger the web server manager is shown but does not stop the SMS
                ' step.
                Try
                    utilitarios.AcionaGerenciadorWebServidor()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                'carrega lista de sms das configurações do gw web
                'verifica se esta configurado para enviar mensagem no fechamento
                dtSmsErp = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sms_config where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0 and fechamentos=1", TipoConexaoBancoDados.MYSQLDIRETO, "", "evrafen")

                ' SMS are sent only when the store has active configuration rows marked for
                ' closings.
                If dtSmsErp.Rows.Count > 0 Then

                    funcoesLocais.BarraStatus(Me, 3, 3, "Enviando Sms")

                    ' For emitters other than RIOSOFT_LIVRE, or when no slip was built above, the
                    ' document is generated here with 48 and 24 columns. The totals below are read
                    ' from impressor.Fechamento after this call.
                    If Not configuracao.Caixa.EmissorAtivo = ModeloEmissor.RIOSOFT_LIVRE OrElse conteudoImpressao = "" Then
                        impressor.Fechamento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                        impressor.Fechamento.NumeroFechamento = vendasFuncoes.Abertura.NumeroFechamento
                        conteudoImpressao = impressor.Fechamento.GerarDocumentoFechamento(48, 24)
                    End If

                    ' The message holds the first 10 characters of the trade name, the closing
                    ' number, the opening date and time, the operator, then gross sales, discount,
                    ' net sales and service. Total is service plus net, so net 500 with service 50
                    ' gives Total 550.
                    mensagemSms = Mid(licenca.Cliente(0).DadosFiscais.Fantasia, 1, 10) & vbNewLine
                    mensagemSms = mensagemSms & "Fec " & vendasFuncoes.Abertura.NumeroFechamento & vbNewLine
                    mensagemSms = mensagemSms & "Data " & vendasFuncoes.Abertura.DataHoraAbertura & vbNewLine
                    mensagemSms = mensagemSms & "Op Cx " & vendasFuncoes.Abertura.NomeOperadorAbertura & vbNewLine
                    mensagemSms = mensagemSms & "V Bruta " & utilitarios.FormataMoedaBrasil(impressor.Fechamento.VendaProdutoBruta, True, 2) & vbNewLine
                    mensagemSms = mensagemSms & "Desc " & utilitarios.FormataMoedaBrasil(impressor.Fechamento.DescontoManual, True, 2) & vbNewLine
                    mensagemSms = mensagemSms & "V Liquido " & utilitarios.FormataMoedaBrasil(impressor.Fechamento.VendaLiquida, True, 2) & vbNewLine
                    mensagemSms = mensagemSms & "Servico " & utilitarios.FormataMoedaBrasil(impressor.Fechamento.Servico, True, 2) & vbNewLine
                    mensagemSms = mensagemSms & "Total " & utilitarios.FormataMoedaBrasil(impressor.Fechamento.Servico + impressor.Fechamento.VendaLiquida, True, 2) & vbNewLine

                    ' One dadosSms object is filled once and reused; only phone and area code
                    ' change per row.
                    dadosSms.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    dadosSms.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                    dadosSms.NumeroCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                    dadosSms.NumeroFechamento = vendasFuncoes.Abertura.NumeroFechamento
                    dadosSms.Razao = licenca.Cliente(0).DadosFiscais.RazaoSocial

                    If conteudoImpressao <> "" Then

                        dadosSms.Mensagem = mensagemSms
                    Else

                        dadosSms.Mensagem = mensagemSms

                    End If

                    dadosSms.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

                    ' One SMS goes to each configured phone, and the first send error stops the
                    ' remaining ones.
                    For i = 0 To dtSmsErp.Rows.Count - 1

                        dadosSms.Telefone = dtSmsErp.Rows(i).Item("telefone")
                        dadosSms.Ddd = dtSmsErp.Rows(i).Item("ddd")
                        Try
                            utilitarios.EnviaSms(dadosSms)
                        Catch ex As Exception
                            MsgBox("Erro ao enviar o SMS" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                            Exit For
                        End Try

                    Next

                End If

            Catch ex As Exception
                ' Errors anywhere in the print, web and SMS block are shown here, and the
                ' application is still shut down afterwards.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try

            ' After a completed closing, the status bar is closed and the form re-enabled before
            ' the whole application shuts down.
            funcoesLocais.BarraFechar()

            Me.Enabled = True

            funcoesLocais.FechaSistema()

        Catch ex As Exception
            ' Failures before or during the closing call land here: the form is made usable again
            ' and the error is logged.
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' The calculator form is created once with this form's vendasFuncoes. A confirmed result is
    ''' written formatted into the value field, and a cancelled one leaves the field unchanged.
    ''' </summary>
    Public Sub Calculadora()
        Try

            If IsNothing(form_calculadora) Then
                form_calculadora = New frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            End If
            form_calculadora.ShowDialog()
            If form_calculadora.ConfirmacaoResultado Then
                Me.txtValorNew.txt.Text = utilitarios.FormataMoedaBrasil(form_calculadora.valorConfirmacao, True, 2)
                Me.txtValorNew.txt.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Same pattern for the coin counter. FocaFormulario returns focus to this form whether or not
    ''' a value was confirmed.
    ''' </summary>
    Public Sub AbreContadorMoedas()
        Try

            If IsNothing(form_contador_moedas) Then
                form_contador_moedas = New frm_contador_moeda
            End If
            form_contador_moedas.ShowDialog()
            If form_contador_moedas.confirmacaoValor Then
                Me.txtValorNew.txt.Text = utilitarios.FormataMoedaBrasil(form_contador_moedas.valorConfirmado, True, 2)
                Me.txtValorNew.Focus()
            End If

            utilitarios.FocaFormulario(Me)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' NovoFormLoad runs only when the form is actually visible at Shown.
    ''' </summary>
    Private Sub frm_fechamento_caixa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then

            NovoFormLoad()

        End If
    End Sub

    ''' <summary>
    ''' Shortcuts are ignored while the form is disabled during a closing. F5 closes the register,
    ''' F10 opens the calculator, F11 opens the coin counter and Escape hides the form.
    ''' </summary>
    Private Sub frm_fechamento_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F5 Then
            RealizaFechamentoCaixa()
        End If

        If e.KeyCode = Keys.F10 Then

            Calculadora()

        End If

        If e.KeyCode = Keys.F11 Then

            AbreContadorMoedas()

        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub

    ''' <summary>
    ''' The validator returns the character to keep in the value field. Exceptions are discarded so
    ''' that typing never raises an error.
    ''' </summary>
    Private Sub txtValorNew_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorNew.KeyPress
        Try
            e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValorNew.txt.Text)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the value field saves the entry for the focused payment method.
    ''' </summary>
    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorNew.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaLancamento()
        End If
    End Sub

    ''' <summary>
    ''' Delete in the list of entries removes the focused entry after confirmation.
    ''' </summary>
    Private Sub grdControlLancados_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlLancados.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiLancamentoPre()
        End If
    End Sub

    ''' <summary>
    ''' Enter on a payment method moves to the value field, giving the pick-method-then-type flow.
    ''' </summary>
    Private Sub grdControlPagamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPagamentos.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtValorNew.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The clicked row is focused first because ExcluiLancamentoPre acts on the focused row; errors
    ''' here are logged with False rather than True.
    ''' </summary>
    Private Sub tvLancados_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvLancados.ContextButtonClick
        Try

            Select Case e.Item.Name
                   Case "btnExcluirCont"
                    Me.tvLancados.FocusedRowHandle = e.DataItem.RowHandle
                    ExcluiLancamentoPre()
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The keypad target follows focus, so touch input goes to whichever of the value or change
    ''' fields is active.
    ''' </summary>
    Private Sub txtValor_GotFocus(sender As Object, e As EventArgs) Handles txtValorNew.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CAIXA_VALOR
    End Sub
    Private Sub txtTroco_GotFocus(sender As Object, e As EventArgs) Handles txtTrocoNew.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FECHAMENTO_CAIXA_TROCO
    End Sub

    Private Sub btnRealizarFechamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        RealizaFechamentoCaixa()
    End Sub

    Private Sub btnCalculadora_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Calculadora()
    End Sub

    Private Sub btnContadorMoeda_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        AbreContadorMoedas()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnFechamentoNew_Click(sender As Object, e As EventArgs) Handles btnFechamentoNew.Click
        RealizaFechamentoCaixa()
    End Sub

    Private Sub btnCalculadoraNew_Click(sender As Object, e As EventArgs) Handles btnCalculadoraNew.Click
        Calculadora()
    End Sub

    Private Sub GwBotoesRodape1_Click(sender As Object, e As EventArgs) Handles GwBotoesRodape1.Click
        AbreContadorMoedas()
    End Sub

    ''' <summary>
    ''' Same validation as the value field but without a Try, so any validator exception propagates
    ''' to the caller.
    ''' </summary>
    Private Sub txtTrocoNew_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTrocoNew.KeyPress
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtTrocoNew.txt.Text)
    End Sub
End Class
