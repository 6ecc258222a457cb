' Lists the cash-register closings of the current store in a grid and reprints the one the
' operator picks. Showing the form loads the grid, and F5, Enter on the grid, a double-click or
' the reprint button all lead to Reimprimir. Reimprimir asks for confirmation and increments the
' closing's reprint counter in gw_abertura_caixa. It then either builds and prints the closing
' text locally or hands a reprint request to the printer module. Me.Enabled doubles as a busy flag
' that the form's key and Shown handlers check before acting.
Imports MireVel
Imports TorvaBex
Imports CytaRio

Public Class frm_fechamento_reimpressao
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        configuracao.MelhoraPerfomance(Me)
    End Sub

    Public Sub CarregaListagemCaixas()
        Try
            ' The store id comes from the first licence client entry, the same source every query
            ' and request in this form uses, and is set before the listing is requested.
            vendasFuncoes.Abertura.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            grdControlFechamentos.DataSource = vendasFuncoes.Abertura.CarregaListagemAberturasCaixa

        Catch ex As Exception
            ' Failures are logged instead of raised, so the grid keeps whatever source it had
            ' before.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try
            CarregaListagemCaixas()

            ' Focusing the grid only when it has rows lets Enter or F5 act on a focused row right
            ' away.
            If tvFechamentos.RowCount > 0 Then
                tvFechamentos.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        Try
            ' Hide rather than Close keeps the instance and its loaded grid alive.
            Me.Hide()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Reimprimir()
        Try
            If Not tvFechamentos.RowCount > 0 Then
                Exit Sub
            End If

            ' The focused row can still be Nothing with rows present, hence the separate check
            ' below.
            Dim myRow As DataRow = tvFechamentos.GetFocusedDataRow
            Dim solicitacao As New cls_dados_consulta_impressora
            Dim conteudo As String = ""
            Dim tempAbertura As New DataTable
            Dim qtdReimpressao As Integer = 0

            If IsNothing(myRow) Then
                Exit Sub
            End If

            If MsgBox("Você confirma a reimpressão deste fechamento Nº: " & myRow("id").ToString, MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' From here on, every exit path, including both catch blocks, sets Enabled back to
            ' True.
            Me.Enabled = False

            solicitacao.NumeroControle = myRow("id").ToString
            solicitacao.IdLoja = CStr(licenca.Cliente(0).DadosFiscais.IdLoja)
            solicitacao.OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.reimpressao_fechamento_caixa
            solicitacao.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.Producao
            solicitacao.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.Producao
            solicitacao.ModuloVenda = ModuloVendaEnum.pos

            ' Filtering by both id and store confirms the closing belongs to this store and yields
            ' the current counter.
            tempAbertura = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where id='" & myRow("id").ToString & "' and idloja='" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            If tempAbertura.Rows.Count > 0 Then
                ' A stored qtd_reimpressao of 2 becomes 3. The operator name has backslashes
                ' doubled first and then single quotes doubled before it is placed in the SQL
                ' literal.
                qtdReimpressao = CInt(tempAbertura.Rows(0)("qtd_reimpressao")) + 1
                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set qtd_reimpressao='" & qtdReimpressao & "',codigo_operador_reimpressao='" & vendasFuncoes.Abertura.CodigoOperadorAbertura & "',nome_operador_reimpressao='" & Replace(Replace(vendasFuncoes.Abertura.NomeCompletoOperadorAbertura, "\", "\\"), "'", "''") & "',datahora_reimpressao='" & utilitarios.ObterDataHoraPadraoMysql & "' where id='" & myRow("id").ToString & "' and idloja='" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Else
                Me.Enabled = True

                MsgBox("Não foi possível selecionar o fechamento informado!", MsgBoxStyle.Critical, "Cydarel")

                Exit Sub
            End If

            ' With no emitter active the text is generated and printed here as a non-fiscal
            ' document. Otherwise only the prepared solicitacao, marked as a closing reprint, is
            ' handed over.
            If configuracao.Caixa.EmissorAtivo = ModeloEmissor.Nenhum Then
                Try
                    impressor.Fechamento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                    impressor.Fechamento.NumeroFechamento = CInt(myRow("id").ToString)
                    impressor.Fechamento.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    impressor.Fechamento.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                    ' DadosPesquisa is created on demand because the sector fields are written
                    ' onto it next.
                    If IsNothing(impressor.DadosPesquisa) Then
                        impressor.DadosPesquisa = New cls_dados_consulta_impressora
                    End If
                    impressor.DadosPesquisa.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.Producao
                    impressor.DadosPesquisa.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.Producao
                    ' Configuring the master printer comes first because the column counts passed
                    ' to the generator are read from dadosImpressora.
                    impressor.ConfigurarImpressora(MasterCopiaContingenciaEnum.Master)
                    conteudo = impressor.Fechamento.GerarDocumentoFechamento(impressor.dadosImpressora.QtdColunas, impressor.dadosImpressora.QtdColunasFonteAlta)

                    ' An empty result is treated as missing closing data and nothing is printed.
                    If conteudo = "" Then
                        Me.Enabled = True

                        MsgBox("Não foi possível obter os dados do fechamento do caixa!", MsgBoxStyle.Critical, "Cydarel")

                        Exit Sub
                    End If

                    ' A fresh list ensures only this closing text is sent, not leftovers from an
                    ' earlier print.
                    vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
                    vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(conteudo))
                    vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.NOVO, "", 0)
                Catch ex As Exception
                    Me.Enabled = True
                    MsgBox("Erro na impressão da fita de fechamento!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End Try
            Else
                impressor.GravaSolicitacaoImpressor(solicitacao, True)
            End If

            Me.Enabled = True

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
        Catch ex As Exception
            Me.Enabled = True

            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#Region "Eventos do form"

    Private Sub frm_fechamento_reimpressao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Skips loading while the form is disabled.
        If Not Me.Enabled Then Exit Sub

        NovoFormLoad()
    End Sub

    Private Sub frm_fechamento_reimpressao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub

        ' F5 and Escape are checked independently, so each key maps to one action.
        If e.KeyCode = Keys.F5 Then
            Reimprimir()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnReimprimirNovo_Click(sender As Object, e As EventArgs) Handles btnReimprimirNovo.Click
        Reimprimir()
    End Sub

    Private Sub tvFechamentos_DoubleClick(sender As Object, e As EventArgs) Handles tvFechamentos.DoubleClick
        Reimprimir()
    End Sub

    Private Sub tvFechamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles tvFechamentos.KeyDown
        ' Enter on the grid reprints the focused closing.
        If e.KeyCode = Keys.Enter Then
            Reimprimir()
        End If
    End Sub
#End Region
End Class
