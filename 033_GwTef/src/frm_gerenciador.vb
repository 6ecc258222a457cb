''' <summary>
''' Runs one TEF operation each time the form is shown. It loads the cash register configuration
''' into Tef.Configuracao, activates the terminal, then dispatches on OperacaoTef to a card payment,
''' an administrative operation or an immediate close. Callers set the public fields before showing
''' the form and read Retorno after it hides. Fechar only hides the form, so field values persist
''' into the next use. Status text goes through EscreveParaUsuario, which also starts a background
''' countdown that enables btnFechar after 15 seconds. Errors go through GravaErro, which shows the
''' message and hides the form.
''' </summary>
Public Class frm_gerenciador


    ''' <summary>
    ''' After each operation, Linhas._030TextoEspecialOperador is read from here to show the
    ''' operator the result text.
    ''' </summary>
    Public Tef As New Gw.TefOperacoes

    Dim utilitarios As New CytaRio.Funcoes

    Dim configuracaoDll As New MireVel.Configuracao.Funcoes

    Public OperacaoTef As OperacaoTefEnum

    ''' <summary>
    ''' Only AtivacaoATV sets this; NovoFormLoad stops before dispatching when it is False.
    ''' </summary>
    Private terminalAtivo As Boolean = False

    ''' <summary>
    ''' Retorno is True only when StartPayment succeeded and ConfirmOperation returned without
    ''' throwing.
    ''' </summary>
    Public Retorno As Boolean = False
    Public ValorTef As Double = 0
    Public NumeroPedido As Double = 0
    Public NumeroDocumentoTef As String = ""
    Public IdTabela As Integer = 0
    Public TipoTransacao As String = ""
    Public QtdParcelado As Integer = 0
    Public TipoPacelamento As String = ""

    Private Sub NovoFormLoad()
        Try

            lblStatus.Text = ""

            ' On False the form has already been hidden by ConfiguraTef or GravaErro.
            If Not ConfiguraTef() Then
                Exit Sub
            End If

            AtivacaoATV()

            If Not terminalAtivo Then
                Exit Sub
            End If

            VerificaOperacoes()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Private Sub VerificaOperacoes()
        Try

            ' Cancelamento and Autorizacao have no case here, so for them nothing runs and the
            ' form stays visible until btnFechar is clicked.
            Select Case OperacaoTef

                Case OperacaoTefEnum.ADM
                    ADM()

                Case OperacaoTefEnum.ABERTURA_SISTEMA
                    Fechar()

                Case OperacaoTefEnum.ATIVACAO
                    Fechar()

                Case OperacaoTefEnum.VENDA
                    CRT()

                Case OperacaoTefEnum.VENDA_AVULSA
                    Fechar()

            End Select

        Catch ex As Exception
            GravaErro(ex)
            Fechar()
        End Try
    End Sub

    Private Sub CRT()
        Try

            ' Reset first so a reused form never reports a previous payment's success.
            Retorno = False

            ' A ValorTef of 0 throws "Valor informado inválido! 0"; GravaErro then shows that
            ' message, hides the form and leaves Retorno False.
            If ValorTef <= 0 Then
                Throw New Exception("Valor informado inválido! " & ValorTef)
            End If

            If NumeroPedido <= 0 Then
                Throw New Exception("Numero do pedido inválido! " & NumeroPedido)
            End If

            If IdTabela <= 0 Then
                Throw New Exception("Id da tabela não foi informada!")
            End If

            EscreveParaUsuario("Realizando Transação...")

            If Tef.StartPayment(ValorTef, NumeroPedido, NumeroDocumentoTef, TipoTransacao, QtdParcelado, TipoPacelamento) Then
                EscreveParaUsuario(Tef.Linhas._030TextoEspecialOperador)

                EscreveParaUsuario("Confirmando transação...")
                ' Retorno is set only after this call returns, so an exception here leaves it
                ' False.
                Tef.ConfirmOperation(False)
                Retorno = True
            Else
                Retorno = False
                EscreveParaUsuario(Tef.Linhas._030TextoEspecialOperador)
            End If


            Fechar()

        Catch ex As Exception
            GravaErro(ex)
            Fechar()
        End Try
    End Sub

    Private Sub ADM()
        Try
            EscreveParaUsuario("Administração...")

            If Tef.AdministrativeOperation Then
                EscreveParaUsuario(Tef.Linhas._030TextoEspecialOperador)

                EscreveParaUsuario("Confirmando...")
                Tef.ConfirmOperation(False)
            Else
                EscreveParaUsuario("Erro na Administração do Tef...")
            End If

            Fechar()
        Catch ex As Exception
            GravaErro(ex)
            Fechar()
        End Try
    End Sub

    Private Sub AtivacaoATV()
        Try

            terminalAtivo = False

            EscreveParaUsuario("Ativando o Tef Aguarde...")

            If Tef.Activate Then
                terminalAtivo = True
                EscreveParaUsuario("Tef Ativo com sucesso...")
            Else
                EscreveParaUsuario("Erro na Ativação do Tef...")
                ' terminalAtivo stays False, which makes NovoFormLoad stop before
                ' VerificaOperacoes.
                Fechar()
            End If

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Private Sub Contagem()
        Try


            Dim i1 As Integer = 0
            Dim dataIncio As DateTime = Now
            Dim dataAtual As DateTime = Now

            ' Contagem runs on a pool thread, so the button is read and changed through Invoke on
            ' the UI thread.
            If CBool(Me.Invoke(New Func(Of Boolean)(Function() btnFechar.Enabled))) Then
                Exit Sub
            End If


            ' i1 never changes, so the loop polls Now continuously and leaves only through Exit
            ' While once 15000 ms have passed.
            While i1 < 1

                dataAtual = Now

                If dataAtual.Subtract(dataIncio).TotalMilliseconds > 15000 Then
                    Me.Invoke(New Action(Sub() btnFechar.Enabled = True))
                    Exit While
                End If

            End While

            Application.DoEvents()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Private Sub EscreveParaUsuario(mensagem As String)
        Try

            lblStatus.Text = mensagem

            ' The caller is on the UI thread and the next Tef call blocks it, so the label is
            ' repainted now.
            Application.DoEvents()

            System.Threading.Thread.Sleep(500)

            ' Each message starts another countdown task. Once the button is enabled, later tasks
            ' return immediately.
            Dim task1 = System.Threading.Tasks.Task.Run(Sub()
                                                            Contagem()
                                                        End Sub)

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Private Sub Fechar()
        Me.Hide()
    End Sub

    Private Sub GravaErro(exErro As Exception)
        Try

            ' The exception text replaces the status so the operator sees why the form is closing.
            lblStatus.Text = exErro.Message

            Application.DoEvents()

            System.Threading.Thread.Sleep(500)

            Fechar()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Fechar()
        End Try
    End Sub

    Private Function ConfiguraTef() As Boolean
        Try


            utilitarios.ObterVersaoSistema()

            If Not configuracaoDll.ObterConfiguracao(0) Then
                EscreveParaUsuario("Não foi possível obter a configuração do sistema!")
                Fechar()
                Return False
            End If


            Tef.Configuracao.DiretorioReq = configuracaoDll.Caixa.TefPastaReq
            Tef.Configuracao.DiretorioResp = configuracaoDll.Caixa.TefPastaResp
            ' Any other text leaves Modelo unchanged; REDE and GERTEC are never chosen here.
            Select Case configuracaoDll.Caixa.TefModelo

                Case "PAYGO"
                    Tef.Configuracao.Modelo = ModeloTef.PAYGO

                Case "SISTEF"
                    Tef.Configuracao.Modelo = ModeloTef.SOFTWARE_EXPRESS

                Case "DESTAXA"
                    Tef.Configuracao.Modelo = ModeloTef.DESTAXA

            End Select

            Tef.Configuracao.AtivarParcelamento = configuracaoDll.Caixa.TefAtivarParcelamento
            Tef.Configuracao.TipoParcelamento = configuracaoDll.Caixa.TefTipoParcelamento

            Tef.Configuracao.NomeDoPrograma = "Garçom Web"

            Tef.Configuracao.TimeOut = 7000 'usado no caso do sistef
            Tef.Configuracao.TipoConexao = TipoConexao.DIAL

            Tef.Configuracao.VersaoSistema = utilitarios.VersaoSistemaSomenteNumero

            Return True
        Catch ex As Exception
            ' Control falls out without a Return, so the function returns the Boolean default
            ' False.
            GravaErro(ex)
        End Try
    End Function

    Private Sub frm_gerenciador_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' NovoFormLoad runs only when the form is actually visible at Shown.
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()

    End Sub
End Class
